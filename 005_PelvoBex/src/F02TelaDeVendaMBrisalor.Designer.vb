Partial Class F02TelaDeVendaMBrisalor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F02TelaDeVendaMBrisalor))
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorPrincipal = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.contentorCentralCexto = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoSemImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIvaActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaIxaDesteProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTamanho = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModeloFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel95 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModeloFull = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape7 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFormaDePagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeApelido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel37 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel40 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEndereco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel42 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPais = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel38 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel46 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSerie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel44 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefoneCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel43 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIFCli = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel32 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVolumeCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel33 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoClienteDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel35 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel36 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel39 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCAE = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel41 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel47 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel49 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel53 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel54 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel55 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroPrestacoes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel56 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel57 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel60 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValeIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel63 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel64 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoqueMinimo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel65 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoqueDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel66 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel67 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoDeUmProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel68 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel69 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel70 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel71 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel76 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel78 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel27 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel80 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel81 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalDeItens = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel82 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCMVTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel84 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalBrutoSemIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel85 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTributavel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel87 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVATotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel89 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalBrutoComIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel92 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorApagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoComercial = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoFinanceiro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDebitoOuCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.menuOperacaoProduto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExcluirEsteProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoVerLotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoDesconto = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoPrecoAPagarlVisualizacao = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.textoPrecoTotalVisualizacao = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.contentorCentralBaixo = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.textoValorCaixa = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.legendaApelido = New System.Windows.Forms.Label()
        Me.painelPagamentoCliente = New System.Windows.Forms.Panel()
        Me.legendaTroco = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.textoNome = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.contentorTopoTopo = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaPesquisaporNome = New System.Windows.Forms.TabPage()
        Me.contentorComboPRODUTO = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.comboProduto = New System.Windows.Forms.ComboBox()
        Me.contentoBotaoADD = New System.Windows.Forms.Panel()
        Me.textoQuantidade = New System.Windows.Forms.TextBox()
        Me.botaoAddProduto = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.paginaPesquisaPorBarCod = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.textoCodigoScanneado = New System.Windows.Forms.RichTextBox()
        Me.contentorTopoBaixo = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.indicadorMinimo = New System.Windows.Forms.PictureBox()
        Me.textoStockExistente = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contentorinhoProduto = New System.Windows.Forms.Panel()
        Me.ContentorinhoNomeProduto = New System.Windows.Forms.Panel()
        Me.textoDescricaoProduto = New System.Windows.Forms.Label()
        Me.contentorinhoPrecoProduto = New System.Windows.Forms.Panel()
        Me.textoPrecoUnitarioVisulizacao = New System.Windows.Forms.Label()
        Me.contentorDireito = New System.Windows.Forms.Panel()
        Me.contentorDiteitaCentro = New System.Windows.Forms.Panel()
        Me.ContraRelatorio = New System.Windows.Forms.Label()
        Me.Relatorio = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.contentorDireitaTopo = New System.Windows.Forms.Panel()
        Me.contentorDireitaBaixo = New System.Windows.Forms.Panel()
        Me.botaoNaoImprimir = New System.Windows.Forms.Button()
        Me.botaoImprimir = New System.Windows.Forms.Button()
        Me.botaoVender = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoCancelarVenda = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.contentorGeral.SuspendLayout()
        Me.contentorPrincipal.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.contentorCentralCexto.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Rodape7.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        Me.Rodape4.SuspendLayout()
        Me.Rodape3.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.Rodape1.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menuOperacaoProduto.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.contentorCentralBaixo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.painelPagamentoCliente.SuspendLayout()
        Me.contentorTopo.SuspendLayout()
        Me.contentorTopoTopo.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaPesquisaporNome.SuspendLayout()
        Me.contentorComboPRODUTO.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.contentoBotaoADD.SuspendLayout()
        Me.paginaPesquisaPorBarCod.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.contentorTopoBaixo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.indicadorMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorinhoProduto.SuspendLayout()
        Me.ContentorinhoNomeProduto.SuspendLayout()
        Me.contentorinhoPrecoProduto.SuspendLayout()
        Me.contentorDireito.SuspendLayout()
        Me.contentorDiteitaCentro.SuspendLayout()
        Me.contentorDireitaBaixo.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorGeral
        '
        Me.contentorGeral.BackColor = System.Drawing.Color.White
        Me.contentorGeral.Controls.Add(Me.contentorPrincipal)
        Me.contentorGeral.Controls.Add(Me.contentorDireito)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1362, 724)
        Me.contentorGeral.TabIndex = 0
        '
        'contentorPrincipal
        '
        Me.contentorPrincipal.Controls.Add(Me.contentorCentral)
        Me.contentorPrincipal.Controls.Add(Me.contentorTopo)
        Me.contentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.contentorPrincipal.Name = "contentorPrincipal"
        Me.contentorPrincipal.Size = New System.Drawing.Size(988, 724)
        Me.contentorPrincipal.TabIndex = 1
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.contentorCentralCexto)
        Me.contentorCentral.Controls.Add(Me.contentorCentralBaixo)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 214)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(988, 510)
        Me.contentorCentral.TabIndex = 1
        '
        'contentorCentralCexto
        '
        Me.contentorCentralCexto.Controls.Add(Me.Panel6)
        Me.contentorCentralCexto.Controls.Add(Me.Panel4)
        Me.contentorCentralCexto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentralCexto.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralCexto.Name = "contentorCentralCexto"
        Me.contentorCentralCexto.Size = New System.Drawing.Size(988, 419)
        Me.contentorCentralCexto.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rodape2)
        Me.Panel6.Controls.Add(Me.StatusStrip1)
        Me.Panel6.Controls.Add(Me.Rodape7)
        Me.Panel6.Controls.Add(Me.Rodape6)
        Me.Panel6.Controls.Add(Me.Rodape5)
        Me.Panel6.Controls.Add(Me.Rodape4)
        Me.Panel6.Controls.Add(Me.Rodape3)
        Me.Panel6.Controls.Add(Me.StatusStrip2)
        Me.Panel6.Controls.Add(Me.Rodape1)
        Me.Panel6.Controls.Add(Me.tabelaProdutos)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(988, 372)
        Me.Panel6.TabIndex = 114
        '
        'rodape2
        '
        Me.rodape2.BackColor = System.Drawing.Color.White
        Me.rodape2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel23, Me.ToolStripStatusLabel5, Me.rodapePrecoSemImposto, Me.ToolStripStatusLabel7, Me.rodapeIvaActual, Me.ToolStripStatusLabel24, Me.ToolStripStatusLabel14, Me.rodapeValorCaixa, Me.ToolStripStatusLabel1, Me.rodapeCodigoMotivo, Me.ToolStripStatusLabel6, Me.rodapeMotivo, Me.ToolStripStatusLabel4, Me.rodapeTaxaIxaDesteProduto})
        Me.rodape2.Location = New System.Drawing.Point(0, 174)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(988, 22)
        Me.rodape2.TabIndex = 253
        Me.rodape2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(115, 17)
        Me.ToolStripStatusLabel23.Text = "ESTE PRODUTO>>>  "
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel5.Text = "P. s/IVA:"
        '
        'rodapePrecoSemImposto
        '
        Me.rodapePrecoSemImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoSemImposto.ForeColor = System.Drawing.Color.Red
        Me.rodapePrecoSemImposto.Name = "rodapePrecoSemImposto"
        Me.rodapePrecoSemImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoSemImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel7.Text = "IVA: "
        '
        'rodapeIvaActual
        '
        Me.rodapeIvaActual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIvaActual.Name = "rodapeIvaActual"
        Me.rodapeIvaActual.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIvaActual.Text = "Vazio"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel24.Text = "   DADOS TOTAIS >>>"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel14.Text = "Caixa:"
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorCaixa.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel1.Text = "Id Motivo: "
        '
        'rodapeCodigoMotivo
        '
        Me.rodapeCodigoMotivo.Name = "rodapeCodigoMotivo"
        Me.rodapeCodigoMotivo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(58, 17)
        Me.ToolStripStatusLabel6.Text = "   Motivo: "
        '
        'rodapeMotivo
        '
        Me.rodapeMotivo.Name = "rodapeMotivo"
        Me.rodapeMotivo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel4.Text = "Taxa: "
        '
        'rodapeTaxaIxaDesteProduto
        '
        Me.rodapeTaxaIxaDesteProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaIxaDesteProduto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTaxaIxaDesteProduto.Name = "rodapeTaxaIxaDesteProduto"
        Me.rodapeTaxaIxaDesteProduto.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTaxaIxaDesteProduto.Text = "0"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel25, Me.ToolStripStatusLabel20, Me.rodapeTamanho, Me.ToolStripStatusLabel19, Me.rodapeModeloFactura, Me.ToolStripStatusLabel95, Me.rodapeModeloFull})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 196)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(988, 22)
        Me.StatusStrip1.TabIndex = 252
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(114, 17)
        Me.ToolStripStatusLabel25.Text = "DADOS GERAIS >>>"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel20.Text = "Tamanho:"
        '
        'rodapeTamanho
        '
        Me.rodapeTamanho.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTamanho.Name = "rodapeTamanho"
        Me.rodapeTamanho.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTamanho.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel19.Text = "Modelo:"
        '
        'rodapeModeloFactura
        '
        Me.rodapeModeloFactura.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeModeloFactura.ForeColor = System.Drawing.Color.Blue
        Me.rodapeModeloFactura.Name = "rodapeModeloFactura"
        Me.rodapeModeloFactura.Size = New System.Drawing.Size(15, 17)
        Me.rodapeModeloFactura.Text = "0"
        '
        'ToolStripStatusLabel95
        '
        Me.ToolStripStatusLabel95.Name = "ToolStripStatusLabel95"
        Me.ToolStripStatusLabel95.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel95.Text = "Modelo full: "
        '
        'rodapeModeloFull
        '
        Me.rodapeModeloFull.Name = "rodapeModeloFull"
        Me.rodapeModeloFull.Size = New System.Drawing.Size(35, 17)
        Me.rodapeModeloFull.Text = "Vazio"
        '
        'Rodape7
        '
        Me.Rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeFormaDePagamento, Me.ToolStripStatusLabel3, Me.rodapeApelido})
        Me.Rodape7.Location = New System.Drawing.Point(0, 218)
        Me.Rodape7.Name = "Rodape7"
        Me.Rodape7.Size = New System.Drawing.Size(988, 22)
        Me.Rodape7.TabIndex = 251
        Me.Rodape7.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(127, 17)
        Me.ToolStripStatusLabel2.Text = "Forma de pagamento: "
        '
        'rodapeFormaDePagamento
        '
        Me.rodapeFormaDePagamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFormaDePagamento.ForeColor = System.Drawing.Color.Green
        Me.rodapeFormaDePagamento.Name = "rodapeFormaDePagamento"
        Me.rodapeFormaDePagamento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeFormaDePagamento.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel3.Text = "Apelido:"
        '
        'rodapeApelido
        '
        Me.rodapeApelido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelido.ForeColor = System.Drawing.Color.Green
        Me.rodapeApelido.Name = "rodapeApelido"
        Me.rodapeApelido.Size = New System.Drawing.Size(23, 17)
        Me.rodapeApelido.Text = "SN"
        '
        'Rodape6
        '
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel37, Me.rodapeCidade, Me.ToolStripStatusLabel40, Me.rodapeEndereco, Me.ToolStripStatusLabel42, Me.rodapeCodigoPais, Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel44, Me.rodapeTelefoneCliente, Me.ToolStripStatusLabel43, Me.rodapeNIFCli})
        Me.Rodape6.Location = New System.Drawing.Point(0, 240)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(988, 22)
        Me.Rodape6.TabIndex = 250
        Me.Rodape6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel37
        '
        Me.ToolStripStatusLabel37.Name = "ToolStripStatusLabel37"
        Me.ToolStripStatusLabel37.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel37.Text = "City: "
        '
        'rodapeCidade
        '
        Me.rodapeCidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeCidade.Name = "rodapeCidade"
        Me.rodapeCidade.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCidade.Text = "Vazio"
        '
        'ToolStripStatusLabel40
        '
        Me.ToolStripStatusLabel40.Name = "ToolStripStatusLabel40"
        Me.ToolStripStatusLabel40.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel40.Text = "Endereço: "
        '
        'rodapeEndereco
        '
        Me.rodapeEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEndereco.ForeColor = System.Drawing.Color.Green
        Me.rodapeEndereco.Name = "rodapeEndereco"
        Me.rodapeEndereco.Size = New System.Drawing.Size(36, 17)
        Me.rodapeEndereco.Text = "Vazio"
        '
        'ToolStripStatusLabel42
        '
        Me.ToolStripStatusLabel42.Name = "ToolStripStatusLabel42"
        Me.ToolStripStatusLabel42.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel42.Text = "Id País: "
        '
        'rodapeCodigoPais
        '
        Me.rodapeCodigoPais.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPais.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoPais.Name = "rodapeCodigoPais"
        Me.rodapeCodigoPais.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCodigoPais.Text = "0"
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
        Me.ToolStripStatusLabel44.Size = New System.Drawing.Size(29, 17)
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
        'Rodape5
        '
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel32, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel33, Me.rodapeCreditoActual, Me.ToolStripStatusLabel34, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel35, Me.ToolStripStatusLabel36, Me.ToolStripStatusLabel39, Me.rodapeCAE})
        Me.Rodape5.Location = New System.Drawing.Point(0, 262)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Size = New System.Drawing.Size(988, 22)
        Me.Rodape5.TabIndex = 249
        Me.Rodape5.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel32
        '
        Me.ToolStripStatusLabel32.Name = "ToolStripStatusLabel32"
        Me.ToolStripStatusLabel32.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel32.Text = "Vol. Crédito: "
        '
        'rodapeVolumeCredito
        '
        Me.rodapeVolumeCredito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVolumeCredito.ForeColor = System.Drawing.Color.Red
        Me.rodapeVolumeCredito.Name = "rodapeVolumeCredito"
        Me.rodapeVolumeCredito.Size = New System.Drawing.Size(14, 17)
        Me.rodapeVolumeCredito.Text = "0"
        '
        'ToolStripStatusLabel33
        '
        Me.ToolStripStatusLabel33.Name = "ToolStripStatusLabel33"
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(87, 17)
        Me.ToolStripStatusLabel33.Text = "Crédito actual: "
        '
        'rodapeCreditoActual
        '
        Me.rodapeCreditoActual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoActual.ForeColor = System.Drawing.Color.Green
        Me.rodapeCreditoActual.Name = "rodapeCreditoActual"
        Me.rodapeCreditoActual.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCreditoActual.Text = "0"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(155, 17)
        Me.ToolStripStatusLabel34.Text = "Crédito máximo disponível: "
        '
        'rodapeCreditoClienteDisponivel
        '
        Me.rodapeCreditoClienteDisponivel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoClienteDisponivel.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCreditoClienteDisponivel.Name = "rodapeCreditoClienteDisponivel"
        Me.rodapeCreditoClienteDisponivel.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCreditoClienteDisponivel.Text = "0"
        '
        'ToolStripStatusLabel35
        '
        Me.ToolStripStatusLabel35.Name = "ToolStripStatusLabel35"
        Me.ToolStripStatusLabel35.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel35.Text = "Data: "
        '
        'ToolStripStatusLabel36
        '
        Me.ToolStripStatusLabel36.Name = "ToolStripStatusLabel36"
        Me.ToolStripStatusLabel36.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel36.Text = "Vazio"
        '
        'ToolStripStatusLabel39
        '
        Me.ToolStripStatusLabel39.Name = "ToolStripStatusLabel39"
        Me.ToolStripStatusLabel39.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel39.Text = "CAE: "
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
        Me.Rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel41, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel47, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel49, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel53, Me.ToolStripStatusLabel54, Me.ToolStripStatusLabel55, Me.rodapeNumeroPrestacoes, Me.ToolStripStatusLabel56, Me.rodapePrazo})
        Me.Rodape4.Location = New System.Drawing.Point(0, 284)
        Me.Rodape4.Name = "Rodape4"
        Me.Rodape4.Size = New System.Drawing.Size(988, 22)
        Me.Rodape4.TabIndex = 248
        Me.Rodape4.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel41
        '
        Me.ToolStripStatusLabel41.Name = "ToolStripStatusLabel41"
        Me.ToolStripStatusLabel41.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel41.Text = "  Id Cx: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel47
        '
        Me.ToolStripStatusLabel47.Name = "ToolStripStatusLabel47"
        Me.ToolStripStatusLabel47.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel47.Text = "Id Venda: "
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFactura.Text = "Vazio"
        '
        'ToolStripStatusLabel49
        '
        Me.ToolStripStatusLabel49.Name = "ToolStripStatusLabel49"
        Me.ToolStripStatusLabel49.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel49.Text = "  Id Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel53
        '
        Me.ToolStripStatusLabel53.Name = "ToolStripStatusLabel53"
        Me.ToolStripStatusLabel53.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel53.Text = "Apelido do cli: "
        '
        'ToolStripStatusLabel54
        '
        Me.ToolStripStatusLabel54.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel54.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel54.Name = "ToolStripStatusLabel54"
        Me.ToolStripStatusLabel54.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel54.Text = "Vazio"
        '
        'ToolStripStatusLabel55
        '
        Me.ToolStripStatusLabel55.Name = "ToolStripStatusLabel55"
        Me.ToolStripStatusLabel55.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel55.Text = "Prestacoes: "
        '
        'rodapeNumeroPrestacoes
        '
        Me.rodapeNumeroPrestacoes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroPrestacoes.Name = "rodapeNumeroPrestacoes"
        Me.rodapeNumeroPrestacoes.Size = New System.Drawing.Size(14, 17)
        Me.rodapeNumeroPrestacoes.Text = "0"
        '
        'ToolStripStatusLabel56
        '
        Me.ToolStripStatusLabel56.Name = "ToolStripStatusLabel56"
        Me.ToolStripStatusLabel56.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel56.Text = "Prazo: "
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
        Me.Rodape3.BackColor = System.Drawing.Color.Bisque
        Me.Rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel57, Me.ToolStripStatusLabel12, Me.textoCodigoProduto, Me.ToolStripStatusLabel60, Me.rodapeValeIva, Me.ToolStripStatusLabel63, Me.rodapeEstoque, Me.ToolStripStatusLabel64, Me.rodapeEstoqueMinimo, Me.ToolStripStatusLabel65, Me.rodapeEstoqueDisponivel, Me.ToolStripStatusLabel66, Me.ToolStripStatusLabel67, Me.rodapeDescontoDeUmProduto, Me.ToolStripStatusLabel68, Me.ToolStripStatusLabel69, Me.rodapeIVA, Me.ToolStripStatusLabel70, Me.rodapePrecoComIVA, Me.ToolStripStatusLabel71, Me.rodapeUnidade})
        Me.Rodape3.Location = New System.Drawing.Point(0, 306)
        Me.Rodape3.Name = "Rodape3"
        Me.Rodape3.Size = New System.Drawing.Size(988, 22)
        Me.Rodape3.TabIndex = 247
        Me.Rodape3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel57
        '
        Me.ToolStripStatusLabel57.Name = "ToolStripStatusLabel57"
        Me.ToolStripStatusLabel57.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel57.Text = "UNITÁRIOS:"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel12.Text = "Id:"
        '
        'textoCodigoProduto
        '
        Me.textoCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.textoCodigoProduto.Name = "textoCodigoProduto"
        Me.textoCodigoProduto.Size = New System.Drawing.Size(36, 17)
        Me.textoCodigoProduto.Text = "Vazio"
        '
        'ToolStripStatusLabel60
        '
        Me.ToolStripStatusLabel60.Name = "ToolStripStatusLabel60"
        Me.ToolStripStatusLabel60.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel60.Text = "Vale IVA: "
        '
        'rodapeValeIva
        '
        Me.rodapeValeIva.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValeIva.ForeColor = System.Drawing.Color.Red
        Me.rodapeValeIva.Name = "rodapeValeIva"
        Me.rodapeValeIva.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValeIva.Text = "Vazio"
        '
        'ToolStripStatusLabel63
        '
        Me.ToolStripStatusLabel63.Name = "ToolStripStatusLabel63"
        Me.ToolStripStatusLabel63.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel63.Text = "Stock:"
        '
        'rodapeEstoque
        '
        Me.rodapeEstoque.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoque.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEstoque.Name = "rodapeEstoque"
        Me.rodapeEstoque.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEstoque.Text = "0"
        '
        'ToolStripStatusLabel64
        '
        Me.ToolStripStatusLabel64.Name = "ToolStripStatusLabel64"
        Me.ToolStripStatusLabel64.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel64.Text = "Mín:"
        '
        'rodapeEstoqueMinimo
        '
        Me.rodapeEstoqueMinimo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoqueMinimo.ForeColor = System.Drawing.Color.Red
        Me.rodapeEstoqueMinimo.Name = "rodapeEstoqueMinimo"
        Me.rodapeEstoqueMinimo.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEstoqueMinimo.Text = "0"
        '
        'ToolStripStatusLabel65
        '
        Me.ToolStripStatusLabel65.Name = "ToolStripStatusLabel65"
        Me.ToolStripStatusLabel65.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel65.Text = "Diponível: "
        '
        'rodapeEstoqueDisponivel
        '
        Me.rodapeEstoqueDisponivel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoqueDisponivel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapeEstoqueDisponivel.Name = "rodapeEstoqueDisponivel"
        Me.rodapeEstoqueDisponivel.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEstoqueDisponivel.Text = "0"
        '
        'ToolStripStatusLabel66
        '
        Me.ToolStripStatusLabel66.Name = "ToolStripStatusLabel66"
        Me.ToolStripStatusLabel66.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel66.Text = "P. s/IVA: "
        '
        'ToolStripStatusLabel67
        '
        Me.ToolStripStatusLabel67.Name = "ToolStripStatusLabel67"
        Me.ToolStripStatusLabel67.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel67.Text = "Desc: "
        '
        'rodapeDescontoDeUmProduto
        '
        Me.rodapeDescontoDeUmProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoDeUmProduto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontoDeUmProduto.Name = "rodapeDescontoDeUmProduto"
        Me.rodapeDescontoDeUmProduto.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDescontoDeUmProduto.Text = "0"
        '
        'ToolStripStatusLabel68
        '
        Me.ToolStripStatusLabel68.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel68.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel68.Name = "ToolStripStatusLabel68"
        Me.ToolStripStatusLabel68.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel68.Text = "Vazio"
        '
        'ToolStripStatusLabel69
        '
        Me.ToolStripStatusLabel69.Name = "ToolStripStatusLabel69"
        Me.ToolStripStatusLabel69.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel69.Text = "IVA: "
        '
        'rodapeIVA
        '
        Me.rodapeIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIVA.ForeColor = System.Drawing.Color.Red
        Me.rodapeIVA.Name = "rodapeIVA"
        Me.rodapeIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapeIVA.Text = "0"
        '
        'ToolStripStatusLabel70
        '
        Me.ToolStripStatusLabel70.Name = "ToolStripStatusLabel70"
        Me.ToolStripStatusLabel70.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel70.Text = "P. c/ IVA:"
        '
        'rodapePrecoComIVA
        '
        Me.rodapePrecoComIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComIVA.ForeColor = System.Drawing.Color.MediumBlue
        Me.rodapePrecoComIVA.Name = "rodapePrecoComIVA"
        Me.rodapePrecoComIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrecoComIVA.Text = "0"
        '
        'ToolStripStatusLabel71
        '
        Me.ToolStripStatusLabel71.Name = "ToolStripStatusLabel71"
        Me.ToolStripStatusLabel71.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel71.Text = "Unidade: "
        '
        'rodapeUnidade
        '
        Me.rodapeUnidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUnidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeUnidade.Name = "rodapeUnidade"
        Me.rodapeUnidade.Size = New System.Drawing.Size(23, 17)
        Me.rodapeUnidade.Text = "Un"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel76, Me.rodapeValorEntregue, Me.ToolStripStatusLabel78, Me.rodapeValorTroco, Me.ToolStripStatusLabel27, Me.rodapeData})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 328)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(988, 22)
        Me.StatusStrip2.TabIndex = 246
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel76
        '
        Me.ToolStripStatusLabel76.Name = "ToolStripStatusLabel76"
        Me.ToolStripStatusLabel76.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel76.Text = "V. Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Black
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValorEntregue.Text = "Vazio"
        '
        'ToolStripStatusLabel78
        '
        Me.ToolStripStatusLabel78.Name = "ToolStripStatusLabel78"
        Me.ToolStripStatusLabel78.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel78.Text = "Troco: "
        '
        'rodapeValorTroco
        '
        Me.rodapeValorTroco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTroco.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorTroco.Name = "rodapeValorTroco"
        Me.rodapeValorTroco.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorTroco.Text = "0"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel27.Text = " Data: "
        '
        'rodapeData
        '
        Me.rodapeData.Name = "rodapeData"
        Me.rodapeData.Size = New System.Drawing.Size(34, 17)
        Me.rodapeData.Text = "Vazia"
        '
        'Rodape1
        '
        Me.Rodape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel80, Me.ToolStripStatusLabel81, Me.rodapeTotalDeItens, Me.ToolStripStatusLabel82, Me.rodapeCMVTotal, Me.ToolStripStatusLabel84, Me.rodapeTotalBrutoSemIVA, Me.ToolStripStatusLabel85, Me.rodapeValorTributavel, Me.ToolStripStatusLabel87, Me.rodapeIVATotal, Me.ToolStripStatusLabel89, Me.rodapeTotalBrutoComIVA, Me.ToolStripStatusLabel92, Me.rodapeValorApagar, Me.ToolStripStatusLabel8, Me.rodapeDescontoComercial, Me.ToolStripStatusLabel9, Me.rodapeDescontoFinanceiro, Me.ToolStripStatusLabel11, Me.rodapeDebitoOuCredito})
        Me.Rodape1.Location = New System.Drawing.Point(0, 350)
        Me.Rodape1.Name = "Rodape1"
        Me.Rodape1.Size = New System.Drawing.Size(988, 22)
        Me.Rodape1.TabIndex = 245
        Me.Rodape1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel80
        '
        Me.ToolStripStatusLabel80.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel80.Name = "ToolStripStatusLabel80"
        Me.ToolStripStatusLabel80.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel80.Text = "TOTAIS:"
        '
        'ToolStripStatusLabel81
        '
        Me.ToolStripStatusLabel81.Name = "ToolStripStatusLabel81"
        Me.ToolStripStatusLabel81.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel81.Text = "Itens: "
        '
        'rodapeTotalDeItens
        '
        Me.rodapeTotalDeItens.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalDeItens.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalDeItens.Name = "rodapeTotalDeItens"
        Me.rodapeTotalDeItens.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTotalDeItens.Text = "0"
        '
        'ToolStripStatusLabel82
        '
        Me.ToolStripStatusLabel82.Name = "ToolStripStatusLabel82"
        Me.ToolStripStatusLabel82.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel82.Text = "CMV:"
        '
        'rodapeCMVTotal
        '
        Me.rodapeCMVTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCMVTotal.Name = "rodapeCMVTotal"
        Me.rodapeCMVTotal.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCMVTotal.Text = "0"
        '
        'ToolStripStatusLabel84
        '
        Me.ToolStripStatusLabel84.Name = "ToolStripStatusLabel84"
        Me.ToolStripStatusLabel84.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel84.Text = "PT S/IVA:"
        '
        'rodapeTotalBrutoSemIVA
        '
        Me.rodapeTotalBrutoSemIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalBrutoSemIVA.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalBrutoSemIVA.Name = "rodapeTotalBrutoSemIVA"
        Me.rodapeTotalBrutoSemIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTotalBrutoSemIVA.Text = "0"
        '
        'ToolStripStatusLabel85
        '
        Me.ToolStripStatusLabel85.Name = "ToolStripStatusLabel85"
        Me.ToolStripStatusLabel85.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel85.Text = "Incidência: "
        '
        'rodapeValorTributavel
        '
        Me.rodapeValorTributavel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTributavel.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorTributavel.Name = "rodapeValorTributavel"
        Me.rodapeValorTributavel.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorTributavel.Text = "0"
        '
        'ToolStripStatusLabel87
        '
        Me.ToolStripStatusLabel87.Name = "ToolStripStatusLabel87"
        Me.ToolStripStatusLabel87.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel87.Text = "IVA:"
        '
        'rodapeIVATotal
        '
        Me.rodapeIVATotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIVATotal.Name = "rodapeIVATotal"
        Me.rodapeIVATotal.Size = New System.Drawing.Size(14, 17)
        Me.rodapeIVATotal.Text = "0"
        '
        'ToolStripStatusLabel89
        '
        Me.ToolStripStatusLabel89.Name = "ToolStripStatusLabel89"
        Me.ToolStripStatusLabel89.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel89.Text = "PT c/ IVA:"
        '
        'rodapeTotalBrutoComIVA
        '
        Me.rodapeTotalBrutoComIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalBrutoComIVA.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalBrutoComIVA.Name = "rodapeTotalBrutoComIVA"
        Me.rodapeTotalBrutoComIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTotalBrutoComIVA.Text = "0"
        '
        'ToolStripStatusLabel92
        '
        Me.ToolStripStatusLabel92.Name = "ToolStripStatusLabel92"
        Me.ToolStripStatusLabel92.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel92.Text = "À pagar:"
        '
        'rodapeValorApagar
        '
        Me.rodapeValorApagar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorApagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorApagar.Name = "rodapeValorApagar"
        Me.rodapeValorApagar.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorApagar.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel8.Text = "Desc. Com:"
        '
        'rodapeDescontoComercial
        '
        Me.rodapeDescontoComercial.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoComercial.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontoComercial.Name = "rodapeDescontoComercial"
        Me.rodapeDescontoComercial.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDescontoComercial.Text = "0"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel9.Text = "Desc. Fin:"
        '
        'rodapeDescontoFinanceiro
        '
        Me.rodapeDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontoFinanceiro.Name = "rodapeDescontoFinanceiro"
        Me.rodapeDescontoFinanceiro.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(92, 17)
        Me.ToolStripStatusLabel11.Text = "Débito/Crédito: "
        '
        'rodapeDebitoOuCredito
        '
        Me.rodapeDebitoOuCredito.BackColor = System.Drawing.Color.Red
        Me.rodapeDebitoOuCredito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDebitoOuCredito.ForeColor = System.Drawing.Color.White
        Me.rodapeDebitoOuCredito.Name = "rodapeDebitoOuCredito"
        Me.rodapeDebitoOuCredito.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDebitoOuCredito.Text = "0"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.tabelaProdutos.ColumnHeadersHeight = 30
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column12, Me.Column1, Me.Column13, Me.Column2})
        Me.tabelaProdutos.ContextMenuStrip = Me.menuOperacaoProduto
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(988, 372)
        Me.tabelaProdutos.TabIndex = 112
        '
        'Column9
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 70
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO DO PRODUTO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 500
        '
        'Column12
        '
        Me.Column12.HeaderText = "PREÇO UNITÁRIO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 150
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "QTDE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 90
        '
        'Column13
        '
        Me.Column13.HeaderText = "PREÇO TOTAL"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 150
        '
        'Column2
        '
        Me.Column2.HeaderText = "Codigo"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'menuOperacaoProduto
        '
        Me.menuOperacaoProduto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuOperacaoProduto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcluirEsteProdutoToolStripMenuItem, Me.botaoVerLotes})
        Me.menuOperacaoProduto.Name = "menuOperacaoProduto"
        Me.menuOperacaoProduto.Size = New System.Drawing.Size(392, 56)
        '
        'ExcluirEsteProdutoToolStripMenuItem
        '
        Me.ExcluirEsteProdutoToolStripMenuItem.Name = "ExcluirEsteProdutoToolStripMenuItem"
        Me.ExcluirEsteProdutoToolStripMenuItem.Size = New System.Drawing.Size(391, 26)
        Me.ExcluirEsteProdutoToolStripMenuItem.Text = "Excluir este produto"
        '
        'botaoVerLotes
        '
        Me.botaoVerLotes.Name = "botaoVerLotes"
        Me.botaoVerLotes.Size = New System.Drawing.Size(391, 26)
        Me.botaoVerLotes.Text = "Ver lotes de onde vieram estes produtos"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.textoDesconto)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 372)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(988, 47)
        Me.Panel4.TabIndex = 113
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(307, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 39)
        Me.Label6.TabIndex = 257
        Me.Label6.Text = "Desconto:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDesconto
        '
        Me.textoDesconto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoDesconto.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesconto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoDesconto.HintForeColor = System.Drawing.Color.Empty
        Me.textoDesconto.HintText = ""
        Me.textoDesconto.isPassword = False
        Me.textoDesconto.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoDesconto.LineIdleColor = System.Drawing.Color.Gray
        Me.textoDesconto.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoDesconto.LineThickness = 2
        Me.textoDesconto.Location = New System.Drawing.Point(427, 3)
        Me.textoDesconto.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.textoDesconto.Name = "textoDesconto"
        Me.textoDesconto.Size = New System.Drawing.Size(140, 39)
        Me.textoDesconto.TabIndex = 258
        Me.textoDesconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.textoPrecoAPagarlVisualizacao)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(590, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(398, 47)
        Me.Panel8.TabIndex = 115
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 39)
        Me.Label2.TabIndex = 255
        Me.Label2.Text = "V. À PAGAR:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPrecoAPagarlVisualizacao
        '
        Me.textoPrecoAPagarlVisualizacao.BackColor = System.Drawing.Color.Transparent
        Me.textoPrecoAPagarlVisualizacao.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoAPagarlVisualizacao.ForeColor = System.Drawing.Color.Black
        Me.textoPrecoAPagarlVisualizacao.Location = New System.Drawing.Point(140, 3)
        Me.textoPrecoAPagarlVisualizacao.Name = "textoPrecoAPagarlVisualizacao"
        Me.textoPrecoAPagarlVisualizacao.Size = New System.Drawing.Size(181, 39)
        Me.textoPrecoAPagarlVisualizacao.TabIndex = 256
        Me.textoPrecoAPagarlVisualizacao.Text = "0.000.000,00"
        Me.textoPrecoAPagarlVisualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.textoPrecoTotalVisualizacao)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(299, 47)
        Me.Panel7.TabIndex = 114
        '
        'textoPrecoTotalVisualizacao
        '
        Me.textoPrecoTotalVisualizacao.BackColor = System.Drawing.Color.Transparent
        Me.textoPrecoTotalVisualizacao.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoTotalVisualizacao.ForeColor = System.Drawing.Color.Black
        Me.textoPrecoTotalVisualizacao.Location = New System.Drawing.Point(101, 3)
        Me.textoPrecoTotalVisualizacao.Name = "textoPrecoTotalVisualizacao"
        Me.textoPrecoTotalVisualizacao.Size = New System.Drawing.Size(181, 39)
        Me.textoPrecoTotalVisualizacao.TabIndex = 247
        Me.textoPrecoTotalVisualizacao.Text = "0.000.000,00"
        Me.textoPrecoTotalVisualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 41)
        Me.Label9.TabIndex = 257
        Me.Label9.Text = "TOTAL: "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorCentralBaixo
        '
        Me.contentorCentralBaixo.Controls.Add(Me.Panel1)
        Me.contentorCentralBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorCentralBaixo.Location = New System.Drawing.Point(0, 419)
        Me.contentorCentralBaixo.Name = "contentorCentralBaixo"
        Me.contentorCentralBaixo.Size = New System.Drawing.Size(988, 91)
        Me.contentorCentralBaixo.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.textoValorCaixa)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.legendaApelido)
        Me.Panel1.Controls.Add(Me.painelPagamentoCliente)
        Me.Panel1.Controls.Add(Me.textoNome)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(988, 86)
        Me.Panel1.TabIndex = 256
        '
        'textoValorCaixa
        '
        Me.textoValorCaixa.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCaixa.Location = New System.Drawing.Point(427, 34)
        Me.textoValorCaixa.Name = "textoValorCaixa"
        Me.textoValorCaixa.Size = New System.Drawing.Size(215, 31)
        Me.textoValorCaixa.TabIndex = 274
        Me.textoValorCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(427, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(215, 26)
        Me.Label15.TabIndex = 273
        Me.Label15.Text = "Valor entregue:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaApelido
        '
        Me.legendaApelido.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaApelido.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaApelido.Location = New System.Drawing.Point(7, 3)
        Me.legendaApelido.Name = "legendaApelido"
        Me.legendaApelido.Size = New System.Drawing.Size(374, 26)
        Me.legendaApelido.TabIndex = 271
        Me.legendaApelido.Text = "Nome do cliente:"
        Me.legendaApelido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'painelPagamentoCliente
        '
        Me.painelPagamentoCliente.Controls.Add(Me.legendaTroco)
        Me.painelPagamentoCliente.Controls.Add(Me.Label19)
        Me.painelPagamentoCliente.Dock = System.Windows.Forms.DockStyle.Right
        Me.painelPagamentoCliente.Location = New System.Drawing.Point(685, 0)
        Me.painelPagamentoCliente.Name = "painelPagamentoCliente"
        Me.painelPagamentoCliente.Size = New System.Drawing.Size(303, 86)
        Me.painelPagamentoCliente.TabIndex = 258
        '
        'legendaTroco
        '
        Me.legendaTroco.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaTroco.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaTroco.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTroco.Location = New System.Drawing.Point(0, 31)
        Me.legendaTroco.Name = "legendaTroco"
        Me.legendaTroco.Size = New System.Drawing.Size(303, 34)
        Me.legendaTroco.TabIndex = 214
        Me.legendaTroco.Text = "0.000.000"
        Me.legendaTroco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(303, 31)
        Me.Label19.TabIndex = 213
        Me.Label19.Text = "Troco:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoNome
        '
        Me.textoNome.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoNome.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoNome.HintForeColor = System.Drawing.Color.Empty
        Me.textoNome.HintText = ""
        Me.textoNome.isPassword = False
        Me.textoNome.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoNome.LineIdleColor = System.Drawing.Color.Gray
        Me.textoNome.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoNome.LineThickness = 1
        Me.textoNome.Location = New System.Drawing.Point(4, 34)
        Me.textoNome.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoNome.Name = "textoNome"
        Me.textoNome.Size = New System.Drawing.Size(377, 29)
        Me.textoNome.TabIndex = 269
        Me.textoNome.Text = "Consumidor Final"
        Me.textoNome.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'contentorTopo
        '
        Me.contentorTopo.Controls.Add(Me.contentorTopoTopo)
        Me.contentorTopo.Controls.Add(Me.contentorTopoBaixo)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(988, 214)
        Me.contentorTopo.TabIndex = 0
        '
        'contentorTopoTopo
        '
        Me.contentorTopoTopo.Controls.Add(Me.TabControl1)
        Me.contentorTopoTopo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorTopoTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopoTopo.Name = "contentorTopoTopo"
        Me.contentorTopoTopo.Size = New System.Drawing.Size(988, 104)
        Me.contentorTopoTopo.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaPesquisaporNome)
        Me.TabControl1.Controls.Add(Me.paginaPesquisaPorBarCod)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(988, 104)
        Me.TabControl1.TabIndex = 1
        '
        'paginaPesquisaporNome
        '
        Me.paginaPesquisaporNome.Controls.Add(Me.contentorComboPRODUTO)
        Me.paginaPesquisaporNome.Controls.Add(Me.contentoBotaoADD)
        Me.paginaPesquisaporNome.Location = New System.Drawing.Point(4, 26)
        Me.paginaPesquisaporNome.Name = "paginaPesquisaporNome"
        Me.paginaPesquisaporNome.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaPesquisaporNome.Size = New System.Drawing.Size(980, 74)
        Me.paginaPesquisaporNome.TabIndex = 0
        Me.paginaPesquisaporNome.Text = "PESQUISAR POR NOME"
        Me.paginaPesquisaporNome.UseVisualStyleBackColor = True
        '
        'contentorComboPRODUTO
        '
        Me.contentorComboPRODUTO.Controls.Add(Me.GroupBox1)
        Me.contentorComboPRODUTO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorComboPRODUTO.Location = New System.Drawing.Point(3, 3)
        Me.contentorComboPRODUTO.Name = "contentorComboPRODUTO"
        Me.contentorComboPRODUTO.Size = New System.Drawing.Size(758, 68)
        Me.contentorComboPRODUTO.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.comboProduto)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 68)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seleccione o produto"
        '
        'comboProduto
        '
        Me.comboProduto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboProduto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboProduto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.comboProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboProduto.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProduto.FormattingEnabled = True
        Me.comboProduto.Location = New System.Drawing.Point(3, 19)
        Me.comboProduto.Name = "comboProduto"
        Me.comboProduto.Size = New System.Drawing.Size(752, 41)
        Me.comboProduto.TabIndex = 207
        '
        'contentoBotaoADD
        '
        Me.contentoBotaoADD.Controls.Add(Me.textoQuantidade)
        Me.contentoBotaoADD.Controls.Add(Me.botaoAddProduto)
        Me.contentoBotaoADD.Controls.Add(Me.Label7)
        Me.contentoBotaoADD.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentoBotaoADD.Location = New System.Drawing.Point(761, 3)
        Me.contentoBotaoADD.Name = "contentoBotaoADD"
        Me.contentoBotaoADD.Size = New System.Drawing.Size(216, 68)
        Me.contentoBotaoADD.TabIndex = 1
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(8, 28)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(65, 33)
        Me.textoQuantidade.TabIndex = 0
        Me.textoQuantidade.Text = "1"
        Me.textoQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'botaoAddProduto
        '
        Me.botaoAddProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddProduto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddProduto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddProduto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddProduto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddProduto.Image = CType(resources.GetObject("botaoAddProduto.Image"), System.Drawing.Image)
        Me.botaoAddProduto.Location = New System.Drawing.Point(79, 9)
        Me.botaoAddProduto.Name = "botaoAddProduto"
        Me.botaoAddProduto.Size = New System.Drawing.Size(127, 50)
        Me.botaoAddProduto.TabIndex = 211
        Me.botaoAddProduto.Text = "Adicionar"
        Me.botaoAddProduto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddProduto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddProduto.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 17)
        Me.Label7.TabIndex = 208
        Me.Label7.Text = "Quant:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paginaPesquisaPorBarCod
        '
        Me.paginaPesquisaPorBarCod.Controls.Add(Me.GroupBox3)
        Me.paginaPesquisaPorBarCod.Location = New System.Drawing.Point(4, 26)
        Me.paginaPesquisaPorBarCod.Name = "paginaPesquisaPorBarCod"
        Me.paginaPesquisaPorBarCod.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaPesquisaPorBarCod.Size = New System.Drawing.Size(980, 74)
        Me.paginaPesquisaPorBarCod.TabIndex = 1
        Me.paginaPesquisaPorBarCod.Text = "PESQUISAR COM LEITOR"
        Me.paginaPesquisaPorBarCod.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.textoCodigoScanneado)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(525, 71)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Accione o Leitor de côdigo de barras"
        '
        'textoCodigoScanneado
        '
        Me.textoCodigoScanneado.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textoCodigoScanneado.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoScanneado.Location = New System.Drawing.Point(7, 19)
        Me.textoCodigoScanneado.Multiline = False
        Me.textoCodigoScanneado.Name = "textoCodigoScanneado"
        Me.textoCodigoScanneado.Size = New System.Drawing.Size(500, 42)
        Me.textoCodigoScanneado.TabIndex = 195
        Me.textoCodigoScanneado.Text = ""
        '
        'contentorTopoBaixo
        '
        Me.contentorTopoBaixo.BackColor = System.Drawing.Color.White
        Me.contentorTopoBaixo.Controls.Add(Me.Panel2)
        Me.contentorTopoBaixo.Controls.Add(Me.contentorinhoProduto)
        Me.contentorTopoBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorTopoBaixo.Location = New System.Drawing.Point(0, 104)
        Me.contentorTopoBaixo.Name = "contentorTopoBaixo"
        Me.contentorTopoBaixo.Size = New System.Drawing.Size(988, 110)
        Me.contentorTopoBaixo.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.indicadorMinimo)
        Me.Panel2.Controls.Add(Me.textoStockExistente)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(988, 64)
        Me.Panel2.TabIndex = 3
        '
        'indicadorMinimo
        '
        Me.indicadorMinimo.Dock = System.Windows.Forms.DockStyle.Right
        Me.indicadorMinimo.Image = CType(resources.GetObject("indicadorMinimo.Image"), System.Drawing.Image)
        Me.indicadorMinimo.Location = New System.Drawing.Point(890, 0)
        Me.indicadorMinimo.Name = "indicadorMinimo"
        Me.indicadorMinimo.Size = New System.Drawing.Size(98, 64)
        Me.indicadorMinimo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.indicadorMinimo.TabIndex = 205
        Me.indicadorMinimo.TabStop = False
        Me.indicadorMinimo.Visible = False
        '
        'textoStockExistente
        '
        Me.textoStockExistente.Font = New System.Drawing.Font("Century Gothic", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoStockExistente.Location = New System.Drawing.Point(164, 3)
        Me.textoStockExistente.Name = "textoStockExistente"
        Me.textoStockExistente.Size = New System.Drawing.Size(154, 44)
        Me.textoStockExistente.TabIndex = 3
        Me.textoStockExistente.Text = "0"
        Me.textoStockExistente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 44)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Estoque: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorinhoProduto
        '
        Me.contentorinhoProduto.BackColor = System.Drawing.Color.Gainsboro
        Me.contentorinhoProduto.Controls.Add(Me.ContentorinhoNomeProduto)
        Me.contentorinhoProduto.Controls.Add(Me.contentorinhoPrecoProduto)
        Me.contentorinhoProduto.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorinhoProduto.Location = New System.Drawing.Point(0, 0)
        Me.contentorinhoProduto.Name = "contentorinhoProduto"
        Me.contentorinhoProduto.Size = New System.Drawing.Size(988, 36)
        Me.contentorinhoProduto.TabIndex = 2
        '
        'ContentorinhoNomeProduto
        '
        Me.ContentorinhoNomeProduto.BackColor = System.Drawing.Color.DarkSalmon
        Me.ContentorinhoNomeProduto.Controls.Add(Me.textoDescricaoProduto)
        Me.ContentorinhoNomeProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorinhoNomeProduto.Location = New System.Drawing.Point(0, 0)
        Me.ContentorinhoNomeProduto.Name = "ContentorinhoNomeProduto"
        Me.ContentorinhoNomeProduto.Size = New System.Drawing.Size(815, 36)
        Me.ContentorinhoNomeProduto.TabIndex = 4
        '
        'textoDescricaoProduto
        '
        Me.textoDescricaoProduto.BackColor = System.Drawing.Color.White
        Me.textoDescricaoProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoDescricaoProduto.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescricaoProduto.Location = New System.Drawing.Point(0, 0)
        Me.textoDescricaoProduto.Name = "textoDescricaoProduto"
        Me.textoDescricaoProduto.Size = New System.Drawing.Size(815, 36)
        Me.textoDescricaoProduto.TabIndex = 0
        Me.textoDescricaoProduto.Text = "----"
        Me.textoDescricaoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'contentorinhoPrecoProduto
        '
        Me.contentorinhoPrecoProduto.BackColor = System.Drawing.Color.DarkGray
        Me.contentorinhoPrecoProduto.Controls.Add(Me.textoPrecoUnitarioVisulizacao)
        Me.contentorinhoPrecoProduto.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorinhoPrecoProduto.Location = New System.Drawing.Point(815, 0)
        Me.contentorinhoPrecoProduto.Name = "contentorinhoPrecoProduto"
        Me.contentorinhoPrecoProduto.Size = New System.Drawing.Size(173, 36)
        Me.contentorinhoPrecoProduto.TabIndex = 3
        '
        'textoPrecoUnitarioVisulizacao
        '
        Me.textoPrecoUnitarioVisulizacao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.textoPrecoUnitarioVisulizacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoPrecoUnitarioVisulizacao.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoUnitarioVisulizacao.Location = New System.Drawing.Point(0, 0)
        Me.textoPrecoUnitarioVisulizacao.Name = "textoPrecoUnitarioVisulizacao"
        Me.textoPrecoUnitarioVisulizacao.Size = New System.Drawing.Size(173, 36)
        Me.textoPrecoUnitarioVisulizacao.TabIndex = 1
        Me.textoPrecoUnitarioVisulizacao.Text = "----"
        Me.textoPrecoUnitarioVisulizacao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorDireito
        '
        Me.contentorDireito.BackColor = System.Drawing.Color.Gainsboro
        Me.contentorDireito.Controls.Add(Me.contentorDiteitaCentro)
        Me.contentorDireito.Controls.Add(Me.contentorDireitaTopo)
        Me.contentorDireito.Controls.Add(Me.contentorDireitaBaixo)
        Me.contentorDireito.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorDireito.Location = New System.Drawing.Point(988, 0)
        Me.contentorDireito.Name = "contentorDireito"
        Me.contentorDireito.Size = New System.Drawing.Size(374, 724)
        Me.contentorDireito.TabIndex = 0
        '
        'contentorDiteitaCentro
        '
        Me.contentorDiteitaCentro.BackColor = System.Drawing.Color.White
        Me.contentorDiteitaCentro.Controls.Add(Me.ContraRelatorio)
        Me.contentorDiteitaCentro.Controls.Add(Me.Relatorio)
        Me.contentorDiteitaCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDiteitaCentro.Location = New System.Drawing.Point(0, 45)
        Me.contentorDiteitaCentro.Name = "contentorDiteitaCentro"
        Me.contentorDiteitaCentro.Size = New System.Drawing.Size(374, 612)
        Me.contentorDiteitaCentro.TabIndex = 1
        '
        'ContraRelatorio
        '
        Me.ContraRelatorio.BackColor = System.Drawing.Color.Transparent
        Me.ContraRelatorio.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContraRelatorio.ForeColor = System.Drawing.Color.Green
        Me.ContraRelatorio.Location = New System.Drawing.Point(26, 59)
        Me.ContraRelatorio.Name = "ContraRelatorio"
        Me.ContraRelatorio.Size = New System.Drawing.Size(333, 267)
        Me.ContraRelatorio.TabIndex = 252
        Me.ContraRelatorio.Text = "A factura será exibida após a confirmação da venda"
        Me.ContraRelatorio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Relatorio
        '
        Me.Relatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Relatorio.Location = New System.Drawing.Point(0, 0)
        Me.Relatorio.Name = "Relatorio"
        Me.Relatorio.ShowFindControls = False
        Me.Relatorio.ShowPageNavigationControls = False
        Me.Relatorio.ShowParameterPrompts = False
        Me.Relatorio.ShowProgress = False
        Me.Relatorio.ShowPromptAreaButton = False
        Me.Relatorio.ShowRefreshButton = False
        Me.Relatorio.ShowStopButton = False
        Me.Relatorio.Size = New System.Drawing.Size(374, 612)
        Me.Relatorio.TabIndex = 2
        Me.Relatorio.Visible = False
        '
        'contentorDireitaTopo
        '
        Me.contentorDireitaTopo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.contentorDireitaTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorDireitaTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorDireitaTopo.Name = "contentorDireitaTopo"
        Me.contentorDireitaTopo.Size = New System.Drawing.Size(374, 45)
        Me.contentorDireitaTopo.TabIndex = 1
        Me.contentorDireitaTopo.Visible = False
        '
        'contentorDireitaBaixo
        '
        Me.contentorDireitaBaixo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.contentorDireitaBaixo.Controls.Add(Me.botaoNaoImprimir)
        Me.contentorDireitaBaixo.Controls.Add(Me.botaoImprimir)
        Me.contentorDireitaBaixo.Controls.Add(Me.botaoVender)
        Me.contentorDireitaBaixo.Controls.Add(Me.botaoCancelarVenda)
        Me.contentorDireitaBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorDireitaBaixo.Location = New System.Drawing.Point(0, 657)
        Me.contentorDireitaBaixo.Name = "contentorDireitaBaixo"
        Me.contentorDireitaBaixo.Size = New System.Drawing.Size(374, 67)
        Me.contentorDireitaBaixo.TabIndex = 0
        '
        'botaoNaoImprimir
        '
        Me.botaoNaoImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNaoImprimir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoNaoImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoNaoImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoNaoImprimir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoNaoImprimir.ForeColor = System.Drawing.Color.Red
        Me.botaoNaoImprimir.Image = CType(resources.GetObject("botaoNaoImprimir.Image"), System.Drawing.Image)
        Me.botaoNaoImprimir.Location = New System.Drawing.Point(37, 10)
        Me.botaoNaoImprimir.Name = "botaoNaoImprimir"
        Me.botaoNaoImprimir.Size = New System.Drawing.Size(175, 39)
        Me.botaoNaoImprimir.TabIndex = 259
        Me.botaoNaoImprimir.Text = "Sair sem Imprimir"
        Me.botaoNaoImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoNaoImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoNaoImprimir.UseVisualStyleBackColor = True
        Me.botaoNaoImprimir.Visible = False
        '
        'botaoImprimir
        '
        Me.botaoImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoImprimir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoImprimir.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoImprimir.ForeColor = System.Drawing.Color.Green
        Me.botaoImprimir.Image = CType(resources.GetObject("botaoImprimir.Image"), System.Drawing.Image)
        Me.botaoImprimir.Location = New System.Drawing.Point(234, 9)
        Me.botaoImprimir.Name = "botaoImprimir"
        Me.botaoImprimir.Size = New System.Drawing.Size(125, 39)
        Me.botaoImprimir.TabIndex = 258
        Me.botaoImprimir.Text = "Imprimir"
        Me.botaoImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoImprimir.UseVisualStyleBackColor = True
        Me.botaoImprimir.Visible = False
        '
        'botaoVender
        '
        Me.botaoVender.ActiveBorderThickness = 1
        Me.botaoVender.ActiveCornerRadius = 20
        Me.botaoVender.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoVender.ActiveForecolor = System.Drawing.Color.White
        Me.botaoVender.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoVender.BackColor = System.Drawing.Color.WhiteSmoke
        Me.botaoVender.BackgroundImage = CType(resources.GetObject("botaoVender.BackgroundImage"), System.Drawing.Image)
        Me.botaoVender.ButtonText = "Confirmar"
        Me.botaoVender.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVender.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVender.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoVender.IdleBorderThickness = 1
        Me.botaoVender.IdleCornerRadius = 20
        Me.botaoVender.IdleFillColor = System.Drawing.Color.White
        Me.botaoVender.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoVender.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoVender.Location = New System.Drawing.Point(117, 7)
        Me.botaoVender.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.botaoVender.Name = "botaoVender"
        Me.botaoVender.Size = New System.Drawing.Size(109, 48)
        Me.botaoVender.TabIndex = 255
        Me.botaoVender.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoCancelarVenda
        '
        Me.botaoCancelarVenda.ActiveBorderThickness = 1
        Me.botaoCancelarVenda.ActiveCornerRadius = 20
        Me.botaoCancelarVenda.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoCancelarVenda.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCancelarVenda.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoCancelarVenda.BackColor = System.Drawing.Color.WhiteSmoke
        Me.botaoCancelarVenda.BackgroundImage = CType(resources.GetObject("botaoCancelarVenda.BackgroundImage"), System.Drawing.Image)
        Me.botaoCancelarVenda.ButtonText = "Cancelar"
        Me.botaoCancelarVenda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelarVenda.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelarVenda.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCancelarVenda.IdleBorderThickness = 1
        Me.botaoCancelarVenda.IdleCornerRadius = 20
        Me.botaoCancelarVenda.IdleFillColor = System.Drawing.Color.White
        Me.botaoCancelarVenda.IdleForecolor = System.Drawing.Color.Red
        Me.botaoCancelarVenda.IdleLineColor = System.Drawing.Color.Red
        Me.botaoCancelarVenda.Location = New System.Drawing.Point(6, 7)
        Me.botaoCancelarVenda.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.botaoCancelarVenda.Name = "botaoCancelarVenda"
        Me.botaoCancelarVenda.Size = New System.Drawing.Size(103, 48)
        Me.botaoCancelarVenda.TabIndex = 256
        Me.botaoCancelarVenda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "ExcluirC32.png")
        '
        'F02TelaDeVendaMBrisalor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1362, 724)
        Me.ControlBox = False
        Me.Controls.Add(Me.contentorGeral)
        Me.Name = "F02TelaDeVendaMBrisalor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorPrincipal.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentralCexto.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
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
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Rodape1.ResumeLayout(False)
        Me.Rodape1.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuOperacaoProduto.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.contentorCentralBaixo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.painelPagamentoCliente.ResumeLayout(False)
        Me.contentorTopo.ResumeLayout(False)
        Me.contentorTopoTopo.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaPesquisaporNome.ResumeLayout(False)
        Me.contentorComboPRODUTO.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.contentoBotaoADD.ResumeLayout(False)
        Me.contentoBotaoADD.PerformLayout()
        Me.paginaPesquisaPorBarCod.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.contentorTopoBaixo.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.indicadorMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorinhoProduto.ResumeLayout(False)
        Me.ContentorinhoNomeProduto.ResumeLayout(False)
        Me.contentorinhoPrecoProduto.ResumeLayout(False)
        Me.contentorDireito.ResumeLayout(False)
        Me.contentorDiteitaCentro.ResumeLayout(False)
        Me.contentorDireitaBaixo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
