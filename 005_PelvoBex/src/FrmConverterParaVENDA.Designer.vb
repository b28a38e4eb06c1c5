Partial Class FrmConverterParaVENDA
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle119 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle120 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle117 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle116 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle118 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConverterParaVENDA))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ContentorGeral = New System.Windows.Forms.Panel()
        Me.ContentorPrincipal = New System.Windows.Forms.Panel()
        Me.ContentorPrincipalPrincipal = New System.Windows.Forms.Panel()
        Me.ContentorCexto = New System.Windows.Forms.Panel()
        Me.Rodape14 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPreFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPreFacturaAGT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalSemEstoque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape13 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel69 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel71 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIF = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefone = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhParaServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape12 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel77 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEnderecoDeDescargaXML = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape11 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel75 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFormasDePagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape10 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel73 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMoradaDoClienteXML = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape9 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel67 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEnderecoLegivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape8 = New System.Windows.Forms.StatusStrip()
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
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel38 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel46 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSerie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel63 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhChefeDeVendas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel68 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeGereStock = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.Rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel61 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroPrestacoes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape3 = New System.Windows.Forms.StatusStrip()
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
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContentorMeusRodape = New System.Windows.Forms.Panel()
        Me.legendaNomeDoCliente = New System.Windows.Forms.Label()
        Me.ContentorPrincipalTopo = New System.Windows.Forms.Panel()
        Me.legendaValidaEstoque = New System.Windows.Forms.Label()
        Me.ContentorPrincipalPrecosTotais = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoDataEnvioDaMercadoria = New System.Windows.Forms.DateTimePicker()
        Me.selectorEntregaAoDomicilio = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.botaoCambiarEndereco = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoDescontoGlobal = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalRetencaoNaFonte = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContentorGeral.SuspendLayout()
        Me.ContentorPrincipal.SuspendLayout()
        Me.ContentorPrincipalPrincipal.SuspendLayout()
        Me.ContentorCexto.SuspendLayout()
        Me.Rodape14.SuspendLayout()
        Me.Rodape13.SuspendLayout()
        Me.Rodape12.SuspendLayout()
        Me.Rodape11.SuspendLayout()
        Me.Rodape10.SuspendLayout()
        Me.Rodape9.SuspendLayout()
        Me.Rodape8.SuspendLayout()
        Me.Rodape7.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        Me.Rodape4.SuspendLayout()
        Me.Rodape3.SuspendLayout()
        Me.Rodape2.SuspendLayout()
        Me.Rodape1.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentorMeusRodape.SuspendLayout()
        Me.ContentorPrincipalTopo.SuspendLayout()
        Me.ContentorPrincipalPrecosTotais.SuspendLayout()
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
        Me.ContentorGeral.Name = "ContentorGeral"
        Me.ContentorGeral.Size = New System.Drawing.Size(1303, 741)
        Me.ContentorGeral.TabIndex = 0
        '
        'ContentorPrincipal
        '
        Me.ContentorPrincipal.Controls.Add(Me.ContentorPrincipalPrincipal)
        Me.ContentorPrincipal.Controls.Add(Me.ContentorPrincipalTopo)
        Me.ContentorPrincipal.Controls.Add(Me.ContentorPrincipalPrecosTotais)
        Me.ContentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorPrincipal.Location = New System.Drawing.Point(338, 0)
        Me.ContentorPrincipal.Name = "ContentorPrincipal"
        Me.ContentorPrincipal.Size = New System.Drawing.Size(965, 741)
        Me.ContentorPrincipal.TabIndex = 1
        '
        'ContentorPrincipalPrincipal
        '
        Me.ContentorPrincipalPrincipal.BackColor = System.Drawing.Color.RosyBrown
        Me.ContentorPrincipalPrincipal.Controls.Add(Me.ContentorCexto)
        Me.ContentorPrincipalPrincipal.Controls.Add(Me.ContentorMeusRodape)
        Me.ContentorPrincipalPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorPrincipalPrincipal.Location = New System.Drawing.Point(0, 35)
        Me.ContentorPrincipalPrincipal.Name = "ContentorPrincipalPrincipal"
        Me.ContentorPrincipalPrincipal.Size = New System.Drawing.Size(965, 669)
        Me.ContentorPrincipalPrincipal.TabIndex = 4
        '
        'ContentorCexto
        '
        Me.ContentorCexto.Controls.Add(Me.Rodape14)
        Me.ContentorCexto.Controls.Add(Me.Rodape13)
        Me.ContentorCexto.Controls.Add(Me.Rodape12)
        Me.ContentorCexto.Controls.Add(Me.Rodape11)
        Me.ContentorCexto.Controls.Add(Me.Rodape10)
        Me.ContentorCexto.Controls.Add(Me.Rodape9)
        Me.ContentorCexto.Controls.Add(Me.Rodape8)
        Me.ContentorCexto.Controls.Add(Me.Rodape7)
        Me.ContentorCexto.Controls.Add(Me.Rodape6)
        Me.ContentorCexto.Controls.Add(Me.Rodape5)
        Me.ContentorCexto.Controls.Add(Me.Rodape4)
        Me.ContentorCexto.Controls.Add(Me.Rodape3)
        Me.ContentorCexto.Controls.Add(Me.Rodape2)
        Me.ContentorCexto.Controls.Add(Me.Rodape1)
        Me.ContentorCexto.Controls.Add(Me.tabelaProdutos)
        Me.ContentorCexto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorCexto.Location = New System.Drawing.Point(0, 0)
        Me.ContentorCexto.Name = "ContentorCexto"
        Me.ContentorCexto.Size = New System.Drawing.Size(965, 633)
        Me.ContentorCexto.TabIndex = 1
        '
        'Rodape14
        '
        Me.Rodape14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rodape14.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape14.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel8, Me.rodapeCodigoPreFactura, Me.ToolStripStatusLabel6, Me.rodapeCodigoPreFacturaAGT, Me.ToolStripStatusLabel11, Me.rodapeTotalSemEstoque})
        Me.Rodape14.Location = New System.Drawing.Point(0, 325)
        Me.Rodape14.Name = "Rodape14"
        Me.Rodape14.Size = New System.Drawing.Size(965, 22)
        Me.Rodape14.TabIndex = 253
        Me.Rodape14.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel8.Text = "Id Venda: "
        '
        'rodapeCodigoPreFactura
        '
        Me.rodapeCodigoPreFactura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPreFactura.Name = "rodapeCodigoPreFactura"
        Me.rodapeCodigoPreFactura.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoPreFactura.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel6.Text = "Id Venda AGT: "
        '
        'rodapeCodigoPreFacturaAGT
        '
        Me.rodapeCodigoPreFacturaAGT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPreFacturaAGT.Name = "rodapeCodigoPreFacturaAGT"
        Me.rodapeCodigoPreFacturaAGT.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoPreFacturaAGT.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel11.Text = "Total se Estoque: "
        '
        'rodapeTotalSemEstoque
        '
        Me.rodapeTotalSemEstoque.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalSemEstoque.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalSemEstoque.Name = "rodapeTotalSemEstoque"
        Me.rodapeTotalSemEstoque.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTotalSemEstoque.Text = "Vazio"
        '
        'Rodape13
        '
        Me.Rodape13.BackColor = System.Drawing.Color.White
        Me.Rodape13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel69, Me.rodapeNomeEntidade, Me.ToolStripStatusLabel71, Me.rodapeCodigoEntidade, Me.ToolStripStatusLabel3, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel4, Me.rodapeNomeCliente, Me.ToolStripStatusLabel5, Me.rodapeNIF, Me.ToolStripStatusLabel7, Me.rodapeTelefone, Me.ToolStripStatusLabel12, Me.rodapeEhParaServico})
        Me.Rodape13.Location = New System.Drawing.Point(0, 347)
        Me.Rodape13.Name = "Rodape13"
        Me.Rodape13.Size = New System.Drawing.Size(965, 22)
        Me.Rodape13.TabIndex = 252
        Me.Rodape13.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel69
        '
        Me.ToolStripStatusLabel69.Name = "ToolStripStatusLabel69"
        Me.ToolStripStatusLabel69.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel69.Text = "Entidade:"
        '
        'rodapeNomeEntidade
        '
        Me.rodapeNomeEntidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeEntidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeNomeEntidade.Name = "rodapeNomeEntidade"
        Me.rodapeNomeEntidade.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNomeEntidade.Text = "Vazio"
        '
        'ToolStripStatusLabel71
        '
        Me.ToolStripStatusLabel71.Name = "ToolStripStatusLabel71"
        Me.ToolStripStatusLabel71.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel71.Text = "IdEntidade: "
        '
        'rodapeCodigoEntidade
        '
        Me.rodapeCodigoEntidade.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoEntidade.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoEntidade.Name = "rodapeCodigoEntidade"
        Me.rodapeCodigoEntidade.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoEntidade.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel3.Text = "IdCliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel4.Text = "Nome:"
        '
        'rodapeNomeCliente
        '
        Me.rodapeNomeCliente.Name = "rodapeNomeCliente"
        Me.rodapeNomeCliente.Size = New System.Drawing.Size(34, 17)
        Me.rodapeNomeCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel5.Text = "NIF: "
        '
        'rodapeNIF
        '
        Me.rodapeNIF.Name = "rodapeNIF"
        Me.rodapeNIF.Size = New System.Drawing.Size(34, 17)
        Me.rodapeNIF.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel7.Text = "Tel: "
        '
        'rodapeTelefone
        '
        Me.rodapeTelefone.Name = "rodapeTelefone"
        Me.rodapeTelefone.Size = New System.Drawing.Size(34, 17)
        Me.rodapeTelefone.Text = "Vazio"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel12.Text = "É para Serviço: "
        '
        'rodapeEhParaServico
        '
        Me.rodapeEhParaServico.Name = "rodapeEhParaServico"
        Me.rodapeEhParaServico.Size = New System.Drawing.Size(33, 17)
        Me.rodapeEhParaServico.Text = "False"
        '
        'Rodape12
        '
        Me.Rodape12.BackColor = System.Drawing.Color.White
        Me.Rodape12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel77, Me.rodapeEnderecoDeDescargaXML})
        Me.Rodape12.Location = New System.Drawing.Point(0, 369)
        Me.Rodape12.Name = "Rodape12"
        Me.Rodape12.Size = New System.Drawing.Size(965, 22)
        Me.Rodape12.TabIndex = 251
        Me.Rodape12.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel77
        '
        Me.ToolStripStatusLabel77.Name = "ToolStripStatusLabel77"
        Me.ToolStripStatusLabel77.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel77.Text = "E. Descarga: "
        '
        'rodapeEnderecoDeDescargaXML
        '
        Me.rodapeEnderecoDeDescargaXML.Name = "rodapeEnderecoDeDescargaXML"
        Me.rodapeEnderecoDeDescargaXML.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEnderecoDeDescargaXML.Text = "Vazio"
        '
        'Rodape11
        '
        Me.Rodape11.BackColor = System.Drawing.Color.White
        Me.Rodape11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel75, Me.rodapeFormasDePagamento})
        Me.Rodape11.Location = New System.Drawing.Point(0, 391)
        Me.Rodape11.Name = "Rodape11"
        Me.Rodape11.Size = New System.Drawing.Size(965, 22)
        Me.Rodape11.TabIndex = 250
        Me.Rodape11.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel75
        '
        Me.ToolStripStatusLabel75.Name = "ToolStripStatusLabel75"
        Me.ToolStripStatusLabel75.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel75.Text = "F. Pgmt: "
        '
        'rodapeFormasDePagamento
        '
        Me.rodapeFormasDePagamento.Name = "rodapeFormasDePagamento"
        Me.rodapeFormasDePagamento.Size = New System.Drawing.Size(34, 17)
        Me.rodapeFormasDePagamento.Text = "Vazio"
        '
        'Rodape10
        '
        Me.Rodape10.BackColor = System.Drawing.Color.White
        Me.Rodape10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel73, Me.rodapeMoradaDoClienteXML})
        Me.Rodape10.Location = New System.Drawing.Point(0, 413)
        Me.Rodape10.Name = "Rodape10"
        Me.Rodape10.Size = New System.Drawing.Size(965, 22)
        Me.Rodape10.TabIndex = 249
        Me.Rodape10.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel73
        '
        Me.ToolStripStatusLabel73.Name = "ToolStripStatusLabel73"
        Me.ToolStripStatusLabel73.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel73.Text = "Morada: "
        '
        'rodapeMoradaDoClienteXML
        '
        Me.rodapeMoradaDoClienteXML.Name = "rodapeMoradaDoClienteXML"
        Me.rodapeMoradaDoClienteXML.Size = New System.Drawing.Size(34, 17)
        Me.rodapeMoradaDoClienteXML.Text = "Vazio"
        '
        'Rodape9
        '
        Me.Rodape9.BackColor = System.Drawing.Color.White
        Me.Rodape9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel67, Me.rodapeEnderecoLegivel})
        Me.Rodape9.Location = New System.Drawing.Point(0, 435)
        Me.Rodape9.Name = "Rodape9"
        Me.Rodape9.Size = New System.Drawing.Size(965, 22)
        Me.Rodape9.TabIndex = 247
        Me.Rodape9.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel67
        '
        Me.ToolStripStatusLabel67.Name = "ToolStripStatusLabel67"
        Me.ToolStripStatusLabel67.Size = New System.Drawing.Size(96, 17)
        Me.ToolStripStatusLabel67.Text = "Endereço legível:"
        '
        'rodapeEnderecoLegivel
        '
        Me.rodapeEnderecoLegivel.Name = "rodapeEnderecoLegivel"
        Me.rodapeEnderecoLegivel.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEnderecoLegivel.Text = "Vazio"
        '
        'Rodape8
        '
        Me.Rodape8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Rodape8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel62, Me.rodapeAcordosXML, Me.ToolStripStatusLabel64, Me.rodapeMoedaXML, Me.ToolStripStatusLabel66, Me.rodapeNumeroDeCompras})
        Me.Rodape8.Location = New System.Drawing.Point(0, 457)
        Me.Rodape8.Name = "Rodape8"
        Me.Rodape8.Size = New System.Drawing.Size(965, 22)
        Me.Rodape8.TabIndex = 246
        Me.Rodape8.Text = "Data e entrega:"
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
        'ToolStripStatusLabel66
        '
        Me.ToolStripStatusLabel66.Name = "ToolStripStatusLabel66"
        Me.ToolStripStatusLabel66.Size = New System.Drawing.Size(148, 17)
        Me.ToolStripStatusLabel66.Text = "Número actual de vendas: "
        '
        'rodapeNumeroDeCompras
        '
        Me.rodapeNumeroDeCompras.Name = "rodapeNumeroDeCompras"
        Me.rodapeNumeroDeCompras.Size = New System.Drawing.Size(34, 17)
        Me.rodapeNumeroDeCompras.Text = "Vazio"
        '
        'Rodape7
        '
        Me.Rodape7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel51, Me.ToolStripStatusLabel52, Me.ToolStripStatusLabel16, Me.rodapeContaFormaPagamento, Me.ToolStripStatusLabel25, Me.rodapeCodigoForma, Me.ToolStripStatusLabel29, Me.rodapeTotalRetencaoNaFonte})
        Me.Rodape7.Location = New System.Drawing.Point(0, 479)
        Me.Rodape7.Name = "Rodape7"
        Me.Rodape7.Size = New System.Drawing.Size(965, 22)
        Me.Rodape7.TabIndex = 245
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
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel16.Text = "Conta:"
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
        Me.Rodape6.BackColor = System.Drawing.Color.White
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel63, Me.rodapeEhChefeDeVendas, Me.ToolStripStatusLabel68, Me.rodapeGereStock})
        Me.Rodape6.Location = New System.Drawing.Point(0, 501)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(965, 22)
        Me.Rodape6.TabIndex = 240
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
        'ToolStripStatusLabel63
        '
        Me.ToolStripStatusLabel63.Name = "ToolStripStatusLabel63"
        Me.ToolStripStatusLabel63.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabel63.Text = "Chefe de vendas: "
        '
        'rodapeEhChefeDeVendas
        '
        Me.rodapeEhChefeDeVendas.ForeColor = System.Drawing.Color.Lime
        Me.rodapeEhChefeDeVendas.Name = "rodapeEhChefeDeVendas"
        Me.rodapeEhChefeDeVendas.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEhChefeDeVendas.Text = "Vazio"
        '
        'ToolStripStatusLabel68
        '
        Me.ToolStripStatusLabel68.Name = "ToolStripStatusLabel68"
        Me.ToolStripStatusLabel68.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel68.Text = "Gere stock: "
        '
        'rodapeGereStock
        '
        Me.rodapeGereStock.ForeColor = System.Drawing.Color.Lime
        Me.rodapeGereStock.Name = "rodapeGereStock"
        Me.rodapeGereStock.Size = New System.Drawing.Size(34, 17)
        Me.rodapeGereStock.Text = "Vazio"
        '
        'Rodape5
        '
        Me.Rodape5.BackColor = System.Drawing.Color.White
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel31, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel32, Me.rodapeCreditoActual, Me.ToolStripStatusLabel33, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel34, Me.rodapeData, Me.ToolStripStatusLabel35, Me.rodapeCAE})
        Me.Rodape5.Location = New System.Drawing.Point(0, 523)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Size = New System.Drawing.Size(965, 22)
        Me.Rodape5.TabIndex = 239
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
        'Rodape4
        '
        Me.Rodape4.BackColor = System.Drawing.Color.White
        Me.Rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel61, Me.rodapeUsername2, Me.ToolStripStatusLabel9, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel26, Me.rodapeNumeroPrestacoes, Me.ToolStripStatusLabel28, Me.rodapePrazo})
        Me.Rodape4.Location = New System.Drawing.Point(0, 545)
        Me.Rodape4.Name = "Rodape4"
        Me.Rodape4.Size = New System.Drawing.Size(965, 22)
        Me.Rodape4.TabIndex = 236
        Me.Rodape4.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel61
        '
        Me.ToolStripStatusLabel61.Name = "ToolStripStatusLabel61"
        Me.ToolStripStatusLabel61.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel61.Text = "Real user: "
        '
        'rodapeUsername2
        '
        Me.rodapeUsername2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername2.ForeColor = System.Drawing.Color.Blue
        Me.rodapeUsername2.Name = "rodapeUsername2"
        Me.rodapeUsername2.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername2.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel9.Text = "  Id Cx: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel26.Text = "Prestacoes: "
        '
        'rodapeNumeroPrestacoes
        '
        Me.rodapeNumeroPrestacoes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroPrestacoes.Name = "rodapeNumeroPrestacoes"
        Me.rodapeNumeroPrestacoes.Size = New System.Drawing.Size(14, 17)
        Me.rodapeNumeroPrestacoes.Text = "0"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel28.Text = "Prazo: "
        '
        'rodapePrazo
        '
        Me.rodapePrazo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrazo.ForeColor = System.Drawing.Color.Red
        Me.rodapePrazo.Name = "rodapePrazo"
        Me.rodapePrazo.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrazo.Text = "0"
        '
        'Rodape3
        '
        Me.Rodape3.BackColor = System.Drawing.Color.White
        Me.Rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel55, Me.rodapeCodigoMoeda, Me.ToolStripStatusLabel56, Me.rodapeTaxaCambio})
        Me.Rodape3.Location = New System.Drawing.Point(0, 567)
        Me.Rodape3.Name = "Rodape3"
        Me.Rodape3.Size = New System.Drawing.Size(965, 22)
        Me.Rodape3.TabIndex = 235
        Me.Rodape3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel55
        '
        Me.ToolStripStatusLabel55.Name = "ToolStripStatusLabel55"
        Me.ToolStripStatusLabel55.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel55.Text = "IdMoeda: "
        '
        'rodapeCodigoMoeda
        '
        Me.rodapeCodigoMoeda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMoeda.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoMoeda.Name = "rodapeCodigoMoeda"
        Me.rodapeCodigoMoeda.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoMoeda.Text = "Vazio"
        '
        'ToolStripStatusLabel56
        '
        Me.ToolStripStatusLabel56.Name = "ToolStripStatusLabel56"
        Me.ToolStripStatusLabel56.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel56.Text = "TaxaCâmbio:: "
        '
        'rodapeTaxaCambio
        '
        Me.rodapeTaxaCambio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaCambio.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxaCambio.Name = "rodapeTaxaCambio"
        Me.rodapeTaxaCambio.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTaxaCambio.Text = "0"
        '
        'Rodape2
        '
        Me.Rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel18, Me.rodapeValorCaixa, Me.ToolStripStatusLabel19, Me.rodapeValorBanco, Me.ToolStripStatusLabel20, Me.rodapeValorPrazo, Me.ToolStripStatusLabel24, Me.rodapeValorEntregue, Me.ToolStripStatusLabel17, Me.rodapeValorTroco, Me.ToolStripStatusLabel14, Me.rodapeEstoqueMinimo})
        Me.Rodape2.Location = New System.Drawing.Point(0, 589)
        Me.Rodape2.Name = "Rodape2"
        Me.Rodape2.Size = New System.Drawing.Size(965, 22)
        Me.Rodape2.TabIndex = 234
        Me.Rodape2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel18.Text = "V. Caixa:"
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValorCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel19.Text = "V. Banco: "
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValorBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel20.Text = "V. Prazo:"
        '
        'rodapeValorPrazo
        '
        Me.rodapeValorPrazo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorPrazo.Name = "rodapeValorPrazo"
        Me.rodapeValorPrazo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValorPrazo.Text = "Vazio"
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
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValorEntregue.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel17.Text = "Troco:"
        '
        'rodapeValorTroco
        '
        Me.rodapeValorTroco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTroco.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorTroco.Name = "rodapeValorTroco"
        Me.rodapeValorTroco.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorTroco.Text = "0"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel14.Text = "Mín:"
        '
        'rodapeEstoqueMinimo
        '
        Me.rodapeEstoqueMinimo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoqueMinimo.ForeColor = System.Drawing.Color.Red
        Me.rodapeEstoqueMinimo.Name = "rodapeEstoqueMinimo"
        Me.rodapeEstoqueMinimo.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEstoqueMinimo.Text = "0"
        '
        'Rodape1
        '
        Me.Rodape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rodape1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel53, Me.ToolStripStatusLabel21, Me.rodapeTotalDeItens, Me.ToolStripStatusLabel2, Me.rodapeTotalGeralCMV, Me.ToolStripStatusLabel47, Me.rodapeTotalGeralSemDesconto, Me.ToolStripStatusLabel36, Me.rodapeTotalGeralDescontoComercial, Me.ToolStripStatusLabel58, Me.rodapeTotalGeralDebitoOuCredito, Me.ToolStripStatusLabel1, Me.rodapeTotalGeralTributavel, Me.ToolStripStatusLabel10, Me.rodapeTotalGeralIva, Me.ToolStripStatusLabel48, Me.rodapeTotalGeralComImposto, Me.ToolStripStatusLabel50, Me.rodapeTotalGeralDescontoFinanceiro, Me.ToolStripStatusLabel59, Me.rodapeTotalGeralComDescontoFinanceiro, Me.ToolStripStatusLabel60, Me.rodapeValorAdiantado, Me.ToolStripStatusLabel22, Me.rodapeTotalGeralaPagar, Me.ToolStripStatusLabel65, Me.rodapeTotalGeralaPagarUSD})
        Me.Rodape1.Location = New System.Drawing.Point(0, 611)
        Me.Rodape1.Name = "Rodape1"
        Me.Rodape1.Size = New System.Drawing.Size(965, 22)
        Me.Rodape1.TabIndex = 233
        Me.Rodape1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel53
        '
        Me.ToolStripStatusLabel53.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel53.Name = "ToolStripStatusLabel53"
        Me.ToolStripStatusLabel53.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel53.Text = "TOTAIS:"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel21.Text = "Itens: "
        '
        'rodapeTotalDeItens
        '
        Me.rodapeTotalDeItens.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalDeItens.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalDeItens.Name = "rodapeTotalDeItens"
        Me.rodapeTotalDeItens.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalDeItens.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel2.Text = "CMV:"
        '
        'rodapeTotalGeralCMV
        '
        Me.rodapeTotalGeralCMV.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralCMV.Name = "rodapeTotalGeralCMV"
        Me.rodapeTotalGeralCMV.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralCMV.Text = "0"
        '
        'ToolStripStatusLabel47
        '
        Me.ToolStripStatusLabel47.Name = "ToolStripStatusLabel47"
        Me.ToolStripStatusLabel47.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel47.Text = "P.T. Bruto:"
        '
        'rodapeTotalGeralSemDesconto
        '
        Me.rodapeTotalGeralSemDesconto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralSemDesconto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalGeralSemDesconto.Name = "rodapeTotalGeralSemDesconto"
        Me.rodapeTotalGeralSemDesconto.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralSemDesconto.Text = "0"
        '
        'ToolStripStatusLabel36
        '
        Me.ToolStripStatusLabel36.Name = "ToolStripStatusLabel36"
        Me.ToolStripStatusLabel36.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel36.Text = "Des. C:"
        '
        'rodapeTotalGeralDescontoComercial
        '
        Me.rodapeTotalGeralDescontoComercial.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoComercial.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoComercial.Name = "rodapeTotalGeralDescontoComercial"
        Me.rodapeTotalGeralDescontoComercial.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralDescontoComercial.Text = "0"
        '
        'ToolStripStatusLabel58
        '
        Me.ToolStripStatusLabel58.Name = "ToolStripStatusLabel58"
        Me.ToolStripStatusLabel58.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabel58.Text = "Déb/Créd(P.TB-Des. C): "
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
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel1.Text = "Incidência: "
        '
        'rodapeTotalGeralTributavel
        '
        Me.rodapeTotalGeralTributavel.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralTributavel.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralTributavel.Name = "rodapeTotalGeralTributavel"
        Me.rodapeTotalGeralTributavel.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralTributavel.Text = "0"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel10.Text = "IVA:"
        '
        'rodapeTotalGeralIva
        '
        Me.rodapeTotalGeralIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralIva.Name = "rodapeTotalGeralIva"
        Me.rodapeTotalGeralIva.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralIva.Text = "0"
        '
        'ToolStripStatusLabel48
        '
        Me.ToolStripStatusLabel48.Name = "ToolStripStatusLabel48"
        Me.ToolStripStatusLabel48.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel48.Text = "PT c/ IVA:"
        '
        'rodapeTotalGeralComImposto
        '
        Me.rodapeTotalGeralComImposto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComImposto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalGeralComImposto.Name = "rodapeTotalGeralComImposto"
        Me.rodapeTotalGeralComImposto.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralComImposto.Text = "0"
        '
        'ToolStripStatusLabel50
        '
        Me.ToolStripStatusLabel50.Name = "ToolStripStatusLabel50"
        Me.ToolStripStatusLabel50.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel50.Text = "Desc. Fin:"
        '
        'rodapeTotalGeralDescontoFinanceiro
        '
        Me.rodapeTotalGeralDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoFinanceiro.Name = "rodapeTotalGeralDescontoFinanceiro"
        Me.rodapeTotalGeralDescontoFinanceiro.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel59
        '
        Me.ToolStripStatusLabel59.Name = "ToolStripStatusLabel59"
        Me.ToolStripStatusLabel59.Size = New System.Drawing.Size(80, 17)
        Me.ToolStripStatusLabel59.Text = "P.T + IVA-Desc. Fin:"
        '
        'rodapeTotalGeralComDescontoFinanceiro
        '
        Me.rodapeTotalGeralComDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralComDescontoFinanceiro.Name = "rodapeTotalGeralComDescontoFinanceiro"
        Me.rodapeTotalGeralComDescontoFinanceiro.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralComDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel60
        '
        Me.ToolStripStatusLabel60.Name = "ToolStripStatusLabel60"
        Me.ToolStripStatusLabel60.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel60.Text = "Dianteira:"
        '
        'rodapeValorAdiantado
        '
        Me.rodapeValorAdiantado.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorAdiantado.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorAdiantado.Name = "rodapeValorAdiantado"
        Me.rodapeValorAdiantado.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorAdiantado.Text = "0"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel22.Text = "À pagar:"
        '
        'rodapeTotalGeralaPagar
        '
        Me.rodapeTotalGeralaPagar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagar.Name = "rodapeTotalGeralaPagar"
        Me.rodapeTotalGeralaPagar.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralaPagar.Text = "0"
        '
        'ToolStripStatusLabel65
        '
        Me.ToolStripStatusLabel65.Name = "ToolStripStatusLabel65"
        Me.ToolStripStatusLabel65.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel65.Text = "À pagar UDS:"
        '
        'rodapeTotalGeralaPagarUSD
        '
        Me.rodapeTotalGeralaPagarUSD.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagarUSD.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagarUSD.Name = "rodapeTotalGeralaPagarUSD"
        Me.rodapeTotalGeralaPagarUSD.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralaPagarUSD.Text = "0"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle108.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle108
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle119.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle119.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle119.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle119.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle119.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle119.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle119.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle119
        Me.tabelaProdutos.ColumnHeadersHeight = 22
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column2, Me.Column17, Me.Column11, Me.Column1, Me.Column29, Me.Column21, Me.Column3, Me.Column4, Me.Column18, Me.Column19, Me.Column20, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26, Me.Column27, Me.Column28, Me.Column5, Me.Column6})
        DataGridViewCellStyle120.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle120.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle120.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle120.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle120.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle120.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle120
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle109.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle109.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle109.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle109.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle109.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle109.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle109
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle110.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle110
        Me.tabelaProdutos.RowTemplate.Height = 26
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(965, 633)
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
        'Column2
        '
        Me.Column2.HeaderText = "CôdigoItem"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 60
        '
        'Column17
        '
        Me.Column17.HeaderText = "IdProduto"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO DO PRODUTO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 350
        '
        'Column1
        '
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle112
        Me.Column1.HeaderText = "QTDE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 40
        '
        'Column29
        '
        DataGridViewCellStyle117.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column29.DefaultCellStyle = DataGridViewCellStyle117
        Me.Column29.HeaderText = "PU"
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        '
        'Column21
        '
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle113
        Me.Column21.HeaderText = "Desc"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        '
        'Column3
        '
        DataGridViewCellStyle114.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle114
        Me.Column3.HeaderText = "PT"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        DataGridViewCellStyle115.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle115
        Me.Column4.HeaderText = "PTIVA"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        '
        'Column18
        '
        Me.Column18.HeaderText = "cmv"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        '
        'Column19
        '
        DataGridViewCellStyle116.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle116
        Me.Column19.HeaderText = "Iva"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Visible = False
        '
        'Column20
        '
        Me.Column20.HeaderText = "TaxaIva"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'Column22
        '
        Me.Column22.HeaderText = "NomeUnidade"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        '
        'Column23
        '
        Me.Column23.HeaderText = "Motivo"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        '
        'Column24
        '
        Me.Column24.HeaderText = "IdMotivo"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        '
        'Column25
        '
        Me.Column25.HeaderText = "Garantia"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        '
        'Column26
        '
        Me.Column26.HeaderText = "IdImposto"
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        '
        'Column27
        '
        Me.Column27.HeaderText = "NomeImposto"
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        '
        'Column28
        '
        Me.Column28.HeaderText = "IdCatImposto"
        Me.Column28.Name = "Column28"
        Me.Column28.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "TaxaDesconto"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle118.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle118
        Me.Column6.HeaderText = "Stock"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'ContentorMeusRodape
        '
        Me.ContentorMeusRodape.BackColor = System.Drawing.Color.White
        Me.ContentorMeusRodape.Controls.Add(Me.legendaNomeDoCliente)
        Me.ContentorMeusRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentorMeusRodape.Location = New System.Drawing.Point(0, 633)
        Me.ContentorMeusRodape.Name = "ContentorMeusRodape"
        Me.ContentorMeusRodape.Size = New System.Drawing.Size(965, 36)
        Me.ContentorMeusRodape.TabIndex = 0
        '
        'legendaNomeDoCliente
        '
        Me.legendaNomeDoCliente.AutoSize = True
        Me.legendaNomeDoCliente.Location = New System.Drawing.Point(185, 13)
        Me.legendaNomeDoCliente.Name = "legendaNomeDoCliente"
        Me.legendaNomeDoCliente.Size = New System.Drawing.Size(39, 13)
        Me.legendaNomeDoCliente.TabIndex = 0
        Me.legendaNomeDoCliente.Text = "Label1"
        '
        'ContentorPrincipalTopo
        '
        Me.ContentorPrincipalTopo.BackColor = System.Drawing.Color.White
        Me.ContentorPrincipalTopo.Controls.Add(Me.legendaValidaEstoque)
        Me.ContentorPrincipalTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorPrincipalTopo.Location = New System.Drawing.Point(0, 0)
        Me.ContentorPrincipalTopo.Name = "ContentorPrincipalTopo"
        Me.ContentorPrincipalTopo.Size = New System.Drawing.Size(965, 35)
        Me.ContentorPrincipalTopo.TabIndex = 3
        '
        'legendaValidaEstoque
        '
        Me.legendaValidaEstoque.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaEstoque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaValidaEstoque.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaEstoque.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaEstoque.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidaEstoque.Name = "legendaValidaEstoque"
        Me.legendaValidaEstoque.Size = New System.Drawing.Size(965, 35)
        Me.legendaValidaEstoque.TabIndex = 10
        Me.legendaValidaEstoque.Text = "O Valor não está correcto. Por favor informe o valor correcto"
        Me.legendaValidaEstoque.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContentorPrincipalPrecosTotais
        '
        Me.ContentorPrincipalPrecosTotais.BackColor = System.Drawing.Color.Transparent
        Me.ContentorPrincipalPrecosTotais.Controls.Add(Me.Label5)
        Me.ContentorPrincipalPrecosTotais.Controls.Add(Me.textoDataEnvioDaMercadoria)
        Me.ContentorPrincipalPrecosTotais.Controls.Add(Me.selectorEntregaAoDomicilio)
        Me.ContentorPrincipalPrecosTotais.Controls.Add(Me.Panel6)
        Me.ContentorPrincipalPrecosTotais.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentorPrincipalPrecosTotais.Location = New System.Drawing.Point(0, 704)
        Me.ContentorPrincipalPrecosTotais.Name = "ContentorPrincipalPrecosTotais"
        Me.ContentorPrincipalPrecosTotais.Size = New System.Drawing.Size(965, 37)
        Me.ContentorPrincipalPrecosTotais.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(309, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 23)
        Me.Label5.TabIndex = 256
        Me.Label5.Text = "Data de entrega:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataEnvioDaMercadoria
        '
        Me.textoDataEnvioDaMercadoria.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataEnvioDaMercadoria.Location = New System.Drawing.Point(429, 6)
        Me.textoDataEnvioDaMercadoria.Name = "textoDataEnvioDaMercadoria"
        Me.textoDataEnvioDaMercadoria.Size = New System.Drawing.Size(120, 23)
        Me.textoDataEnvioDaMercadoria.TabIndex = 257
        '
        'selectorEntregaAoDomicilio
        '
        Me.selectorEntregaAoDomicilio.AutoSize = True
        Me.selectorEntregaAoDomicilio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorEntregaAoDomicilio.Location = New System.Drawing.Point(566, 7)
        Me.selectorEntregaAoDomicilio.Name = "selectorEntregaAoDomicilio"
        Me.selectorEntregaAoDomicilio.Size = New System.Drawing.Size(137, 20)
        Me.selectorEntregaAoDomicilio.TabIndex = 255
        Me.selectorEntregaAoDomicilio.Text = "Entrega ao domicílio"
        Me.selectorEntregaAoDomicilio.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.StatusStrip3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(294, 37)
        Me.Panel6.TabIndex = 2
        '
        'StatusStrip3
        '
        Me.StatusStrip3.BackColor = System.Drawing.Color.White
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 7)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(294, 30)
        Me.StatusStrip3.TabIndex = 259
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoCambiarEndereco, Me.botaoDescontoGlobal, Me.AdicionarComentárioNaFacturaToolStripMenuItem})
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(95, 28)
        Me.ToolStripDropDownButton1.Text = "Opções"
        '
        'botaoCambiarEndereco
        '
        Me.botaoCambiarEndereco.BackColor = System.Drawing.Color.White
        Me.botaoCambiarEndereco.Image = CType(resources.GetObject("botaoCambiarEndereco.Image"), System.Drawing.Image)
        Me.botaoCambiarEndereco.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoCambiarEndereco.Name = "botaoCambiarEndereco"
        Me.botaoCambiarEndereco.Size = New System.Drawing.Size(298, 30)
        Me.botaoCambiarEndereco.Text = "Editar endereço de descarga"
        '
        'botaoDescontoGlobal
        '
        Me.botaoDescontoGlobal.BackColor = System.Drawing.Color.White
        Me.botaoDescontoGlobal.Image = CType(resources.GetObject("botaoDescontoGlobal.Image"), System.Drawing.Image)
        Me.botaoDescontoGlobal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoDescontoGlobal.Name = "botaoDescontoGlobal"
        Me.botaoDescontoGlobal.Size = New System.Drawing.Size(298, 30)
        Me.botaoDescontoGlobal.Text = "Adicionar desconto financeiro"
        '
        'AdicionarComentárioNaFacturaToolStripMenuItem
        '
        Me.AdicionarComentárioNaFacturaToolStripMenuItem.Name = "AdicionarComentárioNaFacturaToolStripMenuItem"
        Me.AdicionarComentárioNaFacturaToolStripMenuItem.Size = New System.Drawing.Size(298, 30)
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
        Me.ContentorEsquerda.Name = "ContentorEsquerda"
        Me.ContentorEsquerda.Size = New System.Drawing.Size(338, 741)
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
        Me.PanelEsquerdaCentral.Location = New System.Drawing.Point(0, 61)
        Me.PanelEsquerdaCentral.Name = "PanelEsquerdaCentral"
        Me.PanelEsquerdaCentral.Size = New System.Drawing.Size(338, 455)
        Me.PanelEsquerdaCentral.TabIndex = 2
        '
        'PanelEsquerdaPrazo
        '
        Me.PanelEsquerdaPrazo.BackColor = System.Drawing.Color.LightGray
        Me.PanelEsquerdaPrazo.Controls.Add(Me.legendaValidaPagamento)
        Me.PanelEsquerdaPrazo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaPrazo.Location = New System.Drawing.Point(0, 245)
        Me.PanelEsquerdaPrazo.Name = "PanelEsquerdaPrazo"
        Me.PanelEsquerdaPrazo.Size = New System.Drawing.Size(338, 23)
        Me.PanelEsquerdaPrazo.TabIndex = 5
        '
        'legendaValidaPagamento
        '
        Me.legendaValidaPagamento.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaPagamento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaValidaPagamento.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaPagamento.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaPagamento.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidaPagamento.Name = "legendaValidaPagamento"
        Me.legendaValidaPagamento.Size = New System.Drawing.Size(338, 23)
        Me.legendaValidaPagamento.TabIndex = 9
        Me.legendaValidaPagamento.Text = "O Valor não está correcto. Por favor informe o valor correcto"
        Me.legendaValidaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMultiplosPagamentos
        '
        Me.PanelMultiplosPagamentos.BackColor = System.Drawing.Color.White
        Me.PanelMultiplosPagamentos.Controls.Add(Me.TabelaPagamentos2)
        Me.PanelMultiplosPagamentos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMultiplosPagamentos.Location = New System.Drawing.Point(0, 144)
        Me.PanelMultiplosPagamentos.Name = "PanelMultiplosPagamentos"
        Me.PanelMultiplosPagamentos.Size = New System.Drawing.Size(338, 101)
        Me.PanelMultiplosPagamentos.TabIndex = 4
        '
        'TabelaPagamentos2
        '
        Me.TabelaPagamentos2.AllowUserToAddRows = False
        Me.TabelaPagamentos2.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabelaPagamentos2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.TabelaPagamentos2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.TabelaPagamentos2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabelaPagamentos2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.TabelaPagamentos2.ColumnHeadersHeight = 16
        Me.TabelaPagamentos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TabelaPagamentos2.DefaultCellStyle = DataGridViewCellStyle4
        Me.TabelaPagamentos2.DoubleBuffered = True
        Me.TabelaPagamentos2.EnableHeadersVisualStyles = False
        Me.TabelaPagamentos2.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.TabelaPagamentos2.HeaderForeColor = System.Drawing.Color.White
        Me.TabelaPagamentos2.Location = New System.Drawing.Point(4, 20)
        Me.TabelaPagamentos2.Name = "TabelaPagamentos2"
        Me.TabelaPagamentos2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.TabelaPagamentos2.RowHeadersVisible = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabelaPagamentos2.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.TabelaPagamentos2.RowTemplate.Height = 24
        Me.TabelaPagamentos2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.TabelaPagamentos2.Size = New System.Drawing.Size(303, 60)
        Me.TabelaPagamentos2.TabIndex = 113
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn4.HeaderText = "CONTA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'PanelEsquerdaCaixa
        '
        Me.PanelEsquerdaCaixa.BackColor = System.Drawing.Color.Transparent
        Me.PanelEsquerdaCaixa.Controls.Add(Me.ValidacaoValorCaixa)
        Me.PanelEsquerdaCaixa.Controls.Add(Me.textoValorCaixa)
        Me.PanelEsquerdaCaixa.Controls.Add(Me.Label17)
        Me.PanelEsquerdaCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaCaixa.Location = New System.Drawing.Point(0, 62)
        Me.PanelEsquerdaCaixa.Name = "PanelEsquerdaCaixa"
        Me.PanelEsquerdaCaixa.Size = New System.Drawing.Size(338, 82)
        Me.PanelEsquerdaCaixa.TabIndex = 3
        '
        'ValidacaoValorCaixa
        '
        Me.ValidacaoValorCaixa.BackColor = System.Drawing.Color.Transparent
        Me.ValidacaoValorCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.ValidacaoValorCaixa.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidacaoValorCaixa.ForeColor = System.Drawing.Color.Red
        Me.ValidacaoValorCaixa.Location = New System.Drawing.Point(0, 56)
        Me.ValidacaoValorCaixa.Name = "ValidacaoValorCaixa"
        Me.ValidacaoValorCaixa.Size = New System.Drawing.Size(338, 14)
        Me.ValidacaoValorCaixa.TabIndex = 10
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
        Me.textoValorCaixa.Size = New System.Drawing.Size(338, 33)
        Me.textoValorCaixa.TabIndex = 9
        Me.textoValorCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(338, 23)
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
        Me.PanelEsquerdaPagamentoeMoedas.Name = "PanelEsquerdaPagamentoeMoedas"
        Me.PanelEsquerdaPagamentoeMoedas.Size = New System.Drawing.Size(338, 62)
        Me.PanelEsquerdaPagamentoeMoedas.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(246, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 21)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Moeda:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboMoeda
        '
        Me.comboMoeda.BackColor = System.Drawing.SystemColors.Info
        Me.comboMoeda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMoeda.FormattingEnabled = True
        Me.comboMoeda.Location = New System.Drawing.Point(246, 29)
        Me.comboMoeda.Name = "comboMoeda"
        Me.comboMoeda.Size = New System.Drawing.Size(86, 28)
        Me.comboMoeda.TabIndex = 10
        '
        'ComboFormaDePagamento
        '
        Me.ComboFormaDePagamento.BackColor = System.Drawing.SystemColors.Info
        Me.ComboFormaDePagamento.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboFormaDePagamento.FormattingEnabled = True
        Me.ComboFormaDePagamento.Location = New System.Drawing.Point(6, 29)
        Me.ComboFormaDePagamento.Name = "ComboFormaDePagamento"
        Me.ComboFormaDePagamento.Size = New System.Drawing.Size(231, 28)
        Me.ComboFormaDePagamento.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(233, 15)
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
        Me.ContentorEsquerdaGeral.Location = New System.Drawing.Point(0, 516)
        Me.ContentorEsquerdaGeral.Name = "ContentorEsquerdaGeral"
        Me.ContentorEsquerdaGeral.Size = New System.Drawing.Size(338, 225)
        Me.ContentorEsquerdaGeral.TabIndex = 1
        '
        'legendaTroco
        '
        Me.legendaTroco.BackColor = System.Drawing.Color.White
        Me.legendaTroco.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaTroco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTroco.ForeColor = System.Drawing.Color.Blue
        Me.legendaTroco.Location = New System.Drawing.Point(0, 202)
        Me.legendaTroco.Name = "legendaTroco"
        Me.legendaTroco.Size = New System.Drawing.Size(338, 16)
        Me.legendaTroco.TabIndex = 56
        Me.legendaTroco.Text = "TROCO"
        Me.legendaTroco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(0, 188)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(338, 14)
        Me.Label25.TabIndex = 55
        Me.Label25.Text = "TROCO"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoFinal2
        '
        Me.legendaPrecoFinal2.BackColor = System.Drawing.Color.DimGray
        Me.legendaPrecoFinal2.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaPrecoFinal2.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoFinal2.ForeColor = System.Drawing.Color.White
        Me.legendaPrecoFinal2.Location = New System.Drawing.Point(0, 152)
        Me.legendaPrecoFinal2.Name = "legendaPrecoFinal2"
        Me.legendaPrecoFinal2.Size = New System.Drawing.Size(338, 36)
        Me.legendaPrecoFinal2.TabIndex = 54
        Me.legendaPrecoFinal2.Text = "Preço final"
        Me.legendaPrecoFinal2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(0, 138)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(338, 14)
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
        Me.legendaAdiantamento.Location = New System.Drawing.Point(0, 124)
        Me.legendaAdiantamento.Name = "legendaAdiantamento"
        Me.legendaAdiantamento.Size = New System.Drawing.Size(338, 14)
        Me.legendaAdiantamento.TabIndex = 52
        Me.legendaAdiantamento.Text = "Adiantamento"
        Me.legendaAdiantamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(0, 110)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(338, 14)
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
        Me.legendaDescontoGlobal.Location = New System.Drawing.Point(0, 96)
        Me.legendaDescontoGlobal.Name = "legendaDescontoGlobal"
        Me.legendaDescontoGlobal.Size = New System.Drawing.Size(338, 14)
        Me.legendaDescontoGlobal.TabIndex = 50
        Me.legendaDescontoGlobal.Text = "Preço final"
        Me.legendaDescontoGlobal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(0, 84)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(338, 12)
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
        Me.legendaIVA.Location = New System.Drawing.Point(0, 64)
        Me.legendaIVA.Name = "legendaIVA"
        Me.legendaIVA.Size = New System.Drawing.Size(338, 20)
        Me.legendaIVA.TabIndex = 17
        Me.legendaIVA.Text = "IVA"
        Me.legendaIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(338, 12)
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
        Me.legendaDesconto.Location = New System.Drawing.Point(0, 38)
        Me.legendaDesconto.Name = "legendaDesconto"
        Me.legendaDesconto.Size = New System.Drawing.Size(338, 14)
        Me.legendaDesconto.TabIndex = 15
        Me.legendaDesconto.Text = "Desconto comercial"
        Me.legendaDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(338, 12)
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
        Me.legendaPrecoTotal.Location = New System.Drawing.Point(0, 12)
        Me.legendaPrecoTotal.Name = "legendaPrecoTotal"
        Me.legendaPrecoTotal.Size = New System.Drawing.Size(338, 14)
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
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(338, 12)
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
        Me.ContentorEsquerdaTopo.Name = "ContentorEsquerdaTopo"
        Me.ContentorEsquerdaTopo.Size = New System.Drawing.Size(338, 61)
        Me.ContentorEsquerdaTopo.TabIndex = 0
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
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(163, 12)
        Me.botaoConfirmarSo.Name = "botaoConfirmarSo"
        Me.botaoConfirmarSo.Size = New System.Drawing.Size(127, 36)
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
        Me.botaoAnular.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAnular.ForeColor = System.Drawing.Color.Red
        Me.botaoAnular.Image = CType(resources.GetObject("botaoAnular.Image"), System.Drawing.Image)
        Me.botaoAnular.Location = New System.Drawing.Point(12, 12)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(111, 36)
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
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel29.Text = "Retenção na Fonte: "
        '
        'rodapeTotalRetencaoNaFonte
        '
        Me.rodapeTotalRetencaoNaFonte.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalRetencaoNaFonte.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalRetencaoNaFonte.Name = "rodapeTotalRetencaoNaFonte"
        Me.rodapeTotalRetencaoNaFonte.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTotalRetencaoNaFonte.Text = "Vazio"
        '
        'FrmConverterParaVENDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1303, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.ContentorGeral)
        Me.Name = "FrmConverterParaVENDA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nome do documento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContentorGeral.ResumeLayout(False)
        Me.ContentorPrincipal.ResumeLayout(False)
        Me.ContentorPrincipalPrincipal.ResumeLayout(False)
        Me.ContentorCexto.ResumeLayout(False)
        Me.ContentorCexto.PerformLayout()
        Me.Rodape14.ResumeLayout(False)
        Me.Rodape14.PerformLayout()
        Me.Rodape13.ResumeLayout(False)
        Me.Rodape13.PerformLayout()
        Me.Rodape12.ResumeLayout(False)
        Me.Rodape12.PerformLayout()
        Me.Rodape11.ResumeLayout(False)
        Me.Rodape11.PerformLayout()
        Me.Rodape10.ResumeLayout(False)
        Me.Rodape10.PerformLayout()
        Me.Rodape9.ResumeLayout(False)
        Me.Rodape9.PerformLayout()
        Me.Rodape8.ResumeLayout(False)
        Me.Rodape8.PerformLayout()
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
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentorMeusRodape.ResumeLayout(False)
        Me.ContentorMeusRodape.PerformLayout()
        Me.ContentorPrincipalTopo.ResumeLayout(False)
        Me.ContentorPrincipalPrecosTotais.ResumeLayout(False)
        Me.ContentorPrincipalPrecosTotais.PerformLayout()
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
