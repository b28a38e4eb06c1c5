Partial Class F02ProdutosPro
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F02ProdutosPro))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaBase = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.legendaExpiraveis = New System.Windows.Forms.Label()
        Me.validaDataExpiracao = New System.Windows.Forms.Label()
        Me.legendaDataExpiracao = New System.Windows.Forms.Label()
        Me.textoDataExpiracao = New System.Windows.Forms.DateTimePicker()
        Me.imagemValidaCodigoManual = New System.Windows.Forms.PictureBox()
        Me.comboUnidadesDoEstoque = New System.Windows.Forms.ComboBox()
        Me.textoStockInicial = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsarLeitor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsarLimiteMaximo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel39 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsarCodigoManual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoManualValido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeExpira = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel36 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeBarcodeEmDia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImpostoSige = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel27 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImpostoAGT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCidgoMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeInalteravel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDeCompra = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMargemDeLucro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorAcrescentado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel30 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoSemDescontoSemIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel33 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel32 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel35 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoReal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoSemIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel38 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.roapeApeidoUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaminhoDaFoto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeCriterio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCriterio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValeIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeDoImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.validaCodigoDeBarras1 = New System.Windows.Forms.Label()
        Me.validaQuantidade = New System.Windows.Forms.Label()
        Me.validaNome = New System.Windows.Forms.Label()
        Me.validaMargemDeLucro = New System.Windows.Forms.Label()
        Me.validaPrecoDeCompra = New System.Windows.Forms.Label()
        Me.validaMotivoDeIsencao = New System.Windows.Forms.Label()
        Me.validaTipoDeImposto = New System.Windows.Forms.Label()
        Me.validaMetodoDeCusteio = New System.Windows.Forms.Label()
        Me.validaUnidade = New System.Windows.Forms.Label()
        Me.validaCategoria = New System.Windows.Forms.Label()
        Me.validaCodigoManual = New System.Windows.Forms.Label()
        Me.imagemValidaNome = New System.Windows.Forms.PictureBox()
        Me.textoQuantidadeGrossista = New System.Windows.Forms.TextBox()
        Me.textoPrecoDeCompra1 = New System.Windows.Forms.TextBox()
        Me.textoTaxa = New System.Windows.Forms.TextBox()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.textoCodigoBarras = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.textoCodigoManual = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.legendaMotivoDeIsencao = New System.Windows.Forms.Label()
        Me.comboMotivoIsencao = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.comboImposto = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.comboMetodo = New System.Windows.Forms.ComboBox()
        Me.legendaValidaBarCode = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.botaoNovaUnidade = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.comboUnidadeGrossista = New System.Windows.Forms.ComboBox()
        Me.botaoNovaMicroCategoria = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboMicroCategoria = New System.Windows.Forms.ComboBox()
        Me.paginaAlerta = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.estoqueActual = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dataUltimaEntrada = New System.Windows.Forms.Label()
        Me.textoEstoqueSituação = New System.Windows.Forms.Label()
        Me.dataUltimaSaida = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.textoLimiteMaximo = New System.Windows.Forms.TextBox()
        Me.textoLimitePreventivo = New System.Windows.Forms.TextBox()
        Me.textoLimiteMinimo = New System.Windows.Forms.TextBox()
        Me.validaStockMaximo = New System.Windows.Forms.Label()
        Me.validaLimiteDeAlerta = New System.Windows.Forms.Label()
        Me.validaStockMinimo = New System.Windows.Forms.Label()
        Me.legendaEstoqueMinimo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.legendaLimiteMaximo = New System.Windows.Forms.Label()
        Me.botaoVerFicha = New System.Windows.Forms.Button()
        Me.paginaOutros = New System.Windows.Forms.TabPage()
        Me.validaGarantia = New System.Windows.Forms.Label()
        Me.validaNumeroONU = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.textoTempoDeGarantia = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.textonumeroONU = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FotoFornecedor = New System.Windows.Forms.PictureBox()
        Me.botaoBuscaFoto = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.textoComentario = New System.Windows.Forms.RichTextBox()
        Me.paginaDesconto = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.validaDesconto = New System.Windows.Forms.Label()
        Me.textoDesconto = New System.Windows.Forms.TextBox()
        Me.comboDescontoUnidade = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.legendaPrecoComDescontoSemIVA = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.legendataXaDoIva = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.legendaValorAcrescentado = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaIVA = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.legendaPrecoSemDescontoSemIVA = New System.Windows.Forms.Label()
        Me.legendaPrecoComIva = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LegendaValidacao = New System.Windows.Forms.Label()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tempoNomeProduto = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaBase.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.imagemValidaCodigoManual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape4.SuspendLayout()
        Me.rodape5.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.rodape1.SuspendLayout()
        CType(Me.imagemValidaNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoNovaUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoNovaMicroCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paginaAlerta.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.paginaOutros.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.FotoFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.paginaDesconto.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 552)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 51)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(784, 423)
        Me.Panel4.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaBase)
        Me.TabControl1.Controls.Add(Me.paginaAlerta)
        Me.TabControl1.Controls.Add(Me.paginaOutros)
        Me.TabControl1.Controls.Add(Me.paginaDesconto)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(144, 28)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 423)
        Me.TabControl1.TabIndex = 246
        '
        'paginaBase
        '
        Me.paginaBase.Controls.Add(Me.Panel5)
        Me.paginaBase.ImageIndex = 0
        Me.paginaBase.Location = New System.Drawing.Point(4, 32)
        Me.paginaBase.Name = "paginaBase"
        Me.paginaBase.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaBase.Size = New System.Drawing.Size(776, 387)
        Me.paginaBase.TabIndex = 0
        Me.paginaBase.Text = "INFORMAÇÃO GERAL"
        Me.paginaBase.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.LinkLabel2)
        Me.Panel5.Controls.Add(Me.LinkLabel1)
        Me.Panel5.Controls.Add(Me.legendaExpiraveis)
        Me.Panel5.Controls.Add(Me.validaDataExpiracao)
        Me.Panel5.Controls.Add(Me.legendaDataExpiracao)
        Me.Panel5.Controls.Add(Me.textoDataExpiracao)
        Me.Panel5.Controls.Add(Me.imagemValidaCodigoManual)
        Me.Panel5.Controls.Add(Me.comboUnidadesDoEstoque)
        Me.Panel5.Controls.Add(Me.textoStockInicial)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.rodape4)
        Me.Panel5.Controls.Add(Me.rodape5)
        Me.Panel5.Controls.Add(Me.rodape2)
        Me.Panel5.Controls.Add(Me.rodape3)
        Me.Panel5.Controls.Add(Me.rodape1)
        Me.Panel5.Controls.Add(Me.validaCodigoDeBarras1)
        Me.Panel5.Controls.Add(Me.validaQuantidade)
        Me.Panel5.Controls.Add(Me.validaNome)
        Me.Panel5.Controls.Add(Me.validaMargemDeLucro)
        Me.Panel5.Controls.Add(Me.validaPrecoDeCompra)
        Me.Panel5.Controls.Add(Me.validaMotivoDeIsencao)
        Me.Panel5.Controls.Add(Me.validaTipoDeImposto)
        Me.Panel5.Controls.Add(Me.validaMetodoDeCusteio)
        Me.Panel5.Controls.Add(Me.validaUnidade)
        Me.Panel5.Controls.Add(Me.validaCategoria)
        Me.Panel5.Controls.Add(Me.validaCodigoManual)
        Me.Panel5.Controls.Add(Me.imagemValidaNome)
        Me.Panel5.Controls.Add(Me.textoQuantidadeGrossista)
        Me.Panel5.Controls.Add(Me.textoPrecoDeCompra1)
        Me.Panel5.Controls.Add(Me.textoTaxa)
        Me.Panel5.Controls.Add(Me.textoDesignacao)
        Me.Panel5.Controls.Add(Me.textoCodigoBarras)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.textoCodigoManual)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.legendaMotivoDeIsencao)
        Me.Panel5.Controls.Add(Me.comboMotivoIsencao)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.comboImposto)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.comboMetodo)
        Me.Panel5.Controls.Add(Me.legendaValidaBarCode)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.botaoNovaUnidade)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.comboUnidadeGrossista)
        Me.Panel5.Controls.Add(Me.botaoNovaMicroCategoria)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.comboMicroCategoria)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(770, 381)
        Me.Panel5.TabIndex = 0
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(482, 280)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(69, 16)
        Me.LinkLabel2.TabIndex = 422
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Arredondar"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(564, 280)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(145, 16)
        Me.LinkLabel1.TabIndex = 421
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Informar Preço de venda"
        '
        'legendaExpiraveis
        '
        Me.legendaExpiraveis.BackColor = System.Drawing.Color.Transparent
        Me.legendaExpiraveis.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaExpiraveis.ForeColor = System.Drawing.Color.Blue
        Me.legendaExpiraveis.Location = New System.Drawing.Point(443, 36)
        Me.legendaExpiraveis.Name = "legendaExpiraveis"
        Me.legendaExpiraveis.Size = New System.Drawing.Size(321, 27)
        Me.legendaExpiraveis.TabIndex = 420
        Me.legendaExpiraveis.Text = "Produtos desta categoria expiram."
        Me.legendaExpiraveis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaExpiraveis.Visible = False
        '
        'validaDataExpiracao
        '
        Me.validaDataExpiracao.BackColor = System.Drawing.Color.Transparent
        Me.validaDataExpiracao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaDataExpiracao.ForeColor = System.Drawing.Color.Red
        Me.validaDataExpiracao.Location = New System.Drawing.Point(690, 306)
        Me.validaDataExpiracao.Name = "validaDataExpiracao"
        Me.validaDataExpiracao.Size = New System.Drawing.Size(42, 23)
        Me.validaDataExpiracao.TabIndex = 419
        Me.validaDataExpiracao.Text = "**"
        Me.validaDataExpiracao.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.validaDataExpiracao.Visible = False
        '
        'legendaDataExpiracao
        '
        Me.legendaDataExpiracao.BackColor = System.Drawing.Color.Transparent
        Me.legendaDataExpiracao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataExpiracao.Location = New System.Drawing.Point(393, 309)
        Me.legendaDataExpiracao.Name = "legendaDataExpiracao"
        Me.legendaDataExpiracao.Size = New System.Drawing.Size(94, 23)
        Me.legendaDataExpiracao.TabIndex = 418
        Me.legendaDataExpiracao.Text = "Expira aos"
        Me.legendaDataExpiracao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaDataExpiracao.Visible = False
        '
        'textoDataExpiracao
        '
        Me.textoDataExpiracao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataExpiracao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataExpiracao.Location = New System.Drawing.Point(493, 307)
        Me.textoDataExpiracao.Name = "textoDataExpiracao"
        Me.textoDataExpiracao.Size = New System.Drawing.Size(191, 23)
        Me.textoDataExpiracao.TabIndex = 12
        Me.textoDataExpiracao.Visible = False
        '
        'imagemValidaCodigoManual
        '
        Me.imagemValidaCodigoManual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imagemValidaCodigoManual.Image = CType(resources.GetObject("imagemValidaCodigoManual.Image"), System.Drawing.Image)
        Me.imagemValidaCodigoManual.Location = New System.Drawing.Point(398, 38)
        Me.imagemValidaCodigoManual.Name = "imagemValidaCodigoManual"
        Me.imagemValidaCodigoManual.Size = New System.Drawing.Size(26, 23)
        Me.imagemValidaCodigoManual.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemValidaCodigoManual.TabIndex = 416
        Me.imagemValidaCodigoManual.TabStop = False
        Me.imagemValidaCodigoManual.Visible = False
        '
        'comboUnidadesDoEstoque
        '
        Me.comboUnidadesDoEstoque.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboUnidadesDoEstoque.FormattingEnabled = True
        Me.comboUnidadesDoEstoque.Location = New System.Drawing.Point(235, 310)
        Me.comboUnidadesDoEstoque.Name = "comboUnidadesDoEstoque"
        Me.comboUnidadesDoEstoque.Size = New System.Drawing.Size(152, 25)
        Me.comboUnidadesDoEstoque.TabIndex = 11
        Me.comboUnidadesDoEstoque.Visible = False
        '
        'textoStockInicial
        '
        Me.textoStockInicial.Enabled = False
        Me.textoStockInicial.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoStockInicial.Location = New System.Drawing.Point(178, 309)
        Me.textoStockInicial.Name = "textoStockInicial"
        Me.textoStockInicial.Size = New System.Drawing.Size(55, 26)
        Me.textoStockInicial.TabIndex = 10
        Me.textoStockInicial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(5, 309)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(166, 23)
        Me.Label26.TabIndex = 413
        Me.Label26.Text = "STOCK INICIAL:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rodape4
        '
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.ToolStripStatusLabel15, Me.ToolStripStatusLabel16, Me.ToolStripStatusLabel17, Me.ToolStripStatusLabel18, Me.ToolStripStatusLabel19, Me.ToolStripStatusLabel5, Me.rodapeUsarLeitor, Me.ToolStripStatusLabel3, Me.rodapeUsarLimiteMaximo})
        Me.rodape4.Location = New System.Drawing.Point(0, 511)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(770, 22)
        Me.rodape4.TabIndex = 412
        Me.rodape4.Text = "StatusStrip2"
        Me.rodape4.Visible = False
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(91, 17)
        Me.ToolStripStatusLabel14.Text = "CodigoCriterio: "
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel15.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel15.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(85, 17)
        Me.ToolStripStatusLabel16.Text = "Nome Critério:"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel17.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel17.Text = "Vazio"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel18.Text = " Sistema de preços: "
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel19.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(80, 17)
        Me.ToolStripStatusLabel19.Text = "Intermitente"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel5.Text = "Leitor: "
        '
        'rodapeUsarLeitor
        '
        Me.rodapeUsarLeitor.Name = "rodapeUsarLeitor"
        Me.rodapeUsarLeitor.Size = New System.Drawing.Size(33, 17)
        Me.rodapeUsarLeitor.Text = "False"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel3.Text = "Lim. Máx: "
        '
        'rodapeUsarLimiteMaximo
        '
        Me.rodapeUsarLimiteMaximo.Name = "rodapeUsarLimiteMaximo"
        Me.rodapeUsarLimiteMaximo.Size = New System.Drawing.Size(33, 17)
        Me.rodapeUsarLimiteMaximo.Text = "False"
        '
        'rodape5
        '
        Me.rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel39, Me.rodapeUsarCodigoManual, Me.ToolStripStatusLabel20, Me.rodapeCodigoManualValido, Me.ToolStripStatusLabel21, Me.rodapeExpira, Me.ToolStripStatusLabel36, Me.rodapeBarcodeEmDia})
        Me.rodape5.Location = New System.Drawing.Point(0, 511)
        Me.rodape5.Name = "rodape5"
        Me.rodape5.Size = New System.Drawing.Size(770, 22)
        Me.rodape5.TabIndex = 411
        Me.rodape5.Text = "StatusStrip1"
        Me.rodape5.Visible = False
        '
        'ToolStripStatusLabel39
        '
        Me.ToolStripStatusLabel39.Name = "ToolStripStatusLabel39"
        Me.ToolStripStatusLabel39.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel39.Text = "Usar côdigo manual: "
        '
        'rodapeUsarCodigoManual
        '
        Me.rodapeUsarCodigoManual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsarCodigoManual.ForeColor = System.Drawing.Color.Red
        Me.rodapeUsarCodigoManual.Name = "rodapeUsarCodigoManual"
        Me.rodapeUsarCodigoManual.Size = New System.Drawing.Size(34, 17)
        Me.rodapeUsarCodigoManual.Text = "False"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(130, 17)
        Me.ToolStripStatusLabel20.Text = "Côdigo manual válido: "
        '
        'rodapeCodigoManualValido
        '
        Me.rodapeCodigoManualValido.Name = "rodapeCodigoManualValido"
        Me.rodapeCodigoManualValido.Size = New System.Drawing.Size(29, 17)
        Me.rodapeCodigoManualValido.Text = "True"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel21.Text = "Expira: "
        '
        'rodapeExpira
        '
        Me.rodapeExpira.Name = "rodapeExpira"
        Me.rodapeExpira.Size = New System.Drawing.Size(34, 17)
        Me.rodapeExpira.Text = "Vazio"
        '
        'ToolStripStatusLabel36
        '
        Me.ToolStripStatusLabel36.Name = "ToolStripStatusLabel36"
        Me.ToolStripStatusLabel36.Size = New System.Drawing.Size(103, 17)
        Me.ToolStripStatusLabel36.Text = "  BarCode em dia: "
        '
        'rodapeBarcodeEmDia
        '
        Me.rodapeBarcodeEmDia.Name = "rodapeBarcodeEmDia"
        Me.rodapeBarcodeEmDia.Size = New System.Drawing.Size(33, 17)
        Me.rodapeBarcodeEmDia.Text = "False"
        '
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel29, Me.rodapeCodigoImpostoSige, Me.ToolStripStatusLabel27, Me.rodapeCodigoImpostoAGT, Me.ToolStripStatusLabel11, Me.rodapeCodigoCategoriaImposto, Me.ToolStripStatusLabel26, Me.rodapeNomeMotivo, Me.ToolStripStatusLabel23, Me.rodapeTaxaImposto, Me.ToolStripStatusLabel7, Me.rodapeCidgoMotivo, Me.ToolStripStatusLabel28, Me.rodapeInalteravel})
        Me.rodape2.Location = New System.Drawing.Point(0, 321)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(770, 22)
        Me.rodape2.TabIndex = 410
        Me.rodape2.Text = "StatusStrip1"
        Me.rodape2.Visible = False
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel29.Text = "Id Imposto: "
        '
        'rodapeCodigoImpostoSige
        '
        Me.rodapeCodigoImpostoSige.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImpostoSige.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoImpostoSige.Name = "rodapeCodigoImpostoSige"
        Me.rodapeCodigoImpostoSige.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoImpostoSige.Text = "Vazio"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(103, 17)
        Me.ToolStripStatusLabel27.Text = "Id Imposto (AGT): "
        '
        'rodapeCodigoImpostoAGT
        '
        Me.rodapeCodigoImpostoAGT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImpostoAGT.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoImpostoAGT.Name = "rodapeCodigoImpostoAGT"
        Me.rodapeCodigoImpostoAGT.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoImpostoAGT.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(80, 17)
        Me.ToolStripStatusLabel11.Text = "Cat_Imposto: "
        '
        'rodapeCodigoCategoriaImposto
        '
        Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaImposto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
        Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel26.Text = "Nome mot: "
        '
        'rodapeNomeMotivo
        '
        Me.rodapeNomeMotivo.Name = "rodapeNomeMotivo"
        Me.rodapeNomeMotivo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeNomeMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel23.Text = "  Taxa: "
        '
        'rodapeTaxaImposto
        '
        Me.rodapeTaxaImposto.Name = "rodapeTaxaImposto"
        Me.rodapeTaxaImposto.Size = New System.Drawing.Size(34, 17)
        Me.rodapeTaxaImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(84, 17)
        Me.ToolStripStatusLabel7.Text = "  Cod_Motivo: "
        '
        'rodapeCidgoMotivo
        '
        Me.rodapeCidgoMotivo.Name = "rodapeCidgoMotivo"
        Me.rodapeCidgoMotivo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCidgoMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel28.Text = "Inalterável: "
        '
        'rodapeInalteravel
        '
        Me.rodapeInalteravel.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeInalteravel.Name = "rodapeInalteravel"
        Me.rodapeInalteravel.Size = New System.Drawing.Size(27, 17)
        Me.rodapeInalteravel.Text = "False"
        '
        'rodape3
        '
        Me.rodape3.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel22, Me.rodapePrecoDeCompra, Me.ToolStripStatusLabel13, Me.rodapeMargemDeLucro, Me.ToolStripStatusLabel2, Me.rodapeValorAcrescentado, Me.ToolStripStatusLabel30, Me.rodapePrecoSemDescontoSemIva, Me.ToolStripStatusLabel33, Me.rodapeDesconto, Me.ToolStripStatusLabel32, Me.rodapeDescontoUnidade, Me.ToolStripStatusLabel35, Me.rodapeDescontoReal, Me.ToolStripStatusLabel31, Me.rodapePrecoComDescontoSemIva, Me.ToolStripStatusLabel24, Me.rodapeIVA, Me.ToolStripStatusLabel12, Me.rodapePrecoComDescontoComIva, Me.ToolStripStatusLabel38, Me.roapeApeidoUnidade})
        Me.rodape3.Location = New System.Drawing.Point(0, 321)
        Me.rodape3.Name = "rodape3"
        Me.rodape3.Size = New System.Drawing.Size(770, 22)
        Me.rodape3.TabIndex = 409
        Me.rodape3.Text = "StatusStrip1"
        Me.rodape3.Visible = False
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel22.Text = "P. Compra: "
        '
        'rodapePrecoDeCompra
        '
        Me.rodapePrecoDeCompra.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoDeCompra.ForeColor = System.Drawing.Color.Black
        Me.rodapePrecoDeCompra.Name = "rodapePrecoDeCompra"
        Me.rodapePrecoDeCompra.Size = New System.Drawing.Size(10, 17)
        Me.rodapePrecoDeCompra.Text = "0"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(25, 17)
        Me.ToolStripStatusLabel13.Text = "M. L: "
        '
        'rodapeMargemDeLucro
        '
        Me.rodapeMargemDeLucro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMargemDeLucro.ForeColor = System.Drawing.Color.Green
        Me.rodapeMargemDeLucro.Name = "rodapeMargemDeLucro"
        Me.rodapeMargemDeLucro.Size = New System.Drawing.Size(10, 17)
        Me.rodapeMargemDeLucro.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel2.Text = "V. Acr:"
        '
        'rodapeValorAcrescentado
        '
        Me.rodapeValorAcrescentado.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorAcrescentado.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorAcrescentado.Name = "rodapeValorAcrescentado"
        Me.rodapeValorAcrescentado.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorAcrescentado.Text = "0"
        '
        'ToolStripStatusLabel30
        '
        Me.ToolStripStatusLabel30.Name = "ToolStripStatusLabel30"
        Me.ToolStripStatusLabel30.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel30.Text = "P. s/desc s/iva: "
        '
        'rodapePrecoSemDescontoSemIva
        '
        Me.rodapePrecoSemDescontoSemIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoSemDescontoSemIva.Name = "rodapePrecoSemDescontoSemIva"
        Me.rodapePrecoSemDescontoSemIva.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoSemDescontoSemIva.Text = "Vazio"
        '
        'ToolStripStatusLabel33
        '
        Me.ToolStripStatusLabel33.Name = "ToolStripStatusLabel33"
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel33.Text = "Desconto: "
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDesconto.ForeColor = System.Drawing.Color.Red
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDesconto.Text = "0"
        '
        'ToolStripStatusLabel32
        '
        Me.ToolStripStatusLabel32.Name = "ToolStripStatusLabel32"
        Me.ToolStripStatusLabel32.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel32.Text = "Uni.Desc:"
        '
        'rodapeDescontoUnidade
        '
        Me.rodapeDescontoUnidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoUnidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeDescontoUnidade.Name = "rodapeDescontoUnidade"
        Me.rodapeDescontoUnidade.Size = New System.Drawing.Size(17, 17)
        Me.rodapeDescontoUnidade.Text = "%"
        '
        'ToolStripStatusLabel35
        '
        Me.ToolStripStatusLabel35.Name = "ToolStripStatusLabel35"
        Me.ToolStripStatusLabel35.Size = New System.Drawing.Size(11, 17)
        Me.ToolStripStatusLabel35.Text = "="
        '
        'rodapeDescontoReal
        '
        Me.rodapeDescontoReal.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoReal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeDescontoReal.Name = "rodapeDescontoReal"
        Me.rodapeDescontoReal.Size = New System.Drawing.Size(10, 17)
        Me.rodapeDescontoReal.Text = "0"
        '
        'ToolStripStatusLabel31
        '
        Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
        Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel31.Text = "P. c/Desc: "
        '
        'rodapePrecoComDescontoSemIva
        '
        Me.rodapePrecoComDescontoSemIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoSemIva.ForeColor = System.Drawing.Color.Red
        Me.rodapePrecoComDescontoSemIva.Name = "rodapePrecoComDescontoSemIva"
        Me.rodapePrecoComDescontoSemIva.Size = New System.Drawing.Size(10, 17)
        Me.rodapePrecoComDescontoSemIva.Text = "0"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel24.Text = "IVA: "
        '
        'rodapeIVA
        '
        Me.rodapeIVA.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIVA.ForeColor = System.Drawing.Color.Red
        Me.rodapeIVA.Name = "rodapeIVA"
        Me.rodapeIVA.Size = New System.Drawing.Size(10, 17)
        Me.rodapeIVA.Text = "0"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel12.Text = "Preço de venda:"
        '
        'rodapePrecoComDescontoComIva
        '
        Me.rodapePrecoComDescontoComIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoComIva.ForeColor = System.Drawing.Color.Green
        Me.rodapePrecoComDescontoComIva.Name = "rodapePrecoComDescontoComIva"
        Me.rodapePrecoComDescontoComIva.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoComDescontoComIva.Text = "Vazio"
        '
        'ToolStripStatusLabel38
        '
        Me.ToolStripStatusLabel38.Name = "ToolStripStatusLabel38"
        Me.ToolStripStatusLabel38.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel38.Text = "Ap. Unidade:"
        '
        'roapeApeidoUnidade
        '
        Me.roapeApeidoUnidade.Name = "roapeApeidoUnidade"
        Me.roapeApeidoUnidade.Size = New System.Drawing.Size(26, 17)
        Me.roapeApeidoUnidade.Text = "Vazio"
        '
        'rodape1
        '
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel6, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel4, Me.rodapeCodigoUnidade, Me.ToolStripStatusLabel1, Me.rodapeCaminhoDaFoto, Me.ToolStripStatusLabel10, Me.rodapeNomeCriterio, Me.ToolStripStatusLabel8, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel9, Me.rodapeCodigoCriterio, Me.ToolStripStatusLabel25, Me.rodapeValeIva, Me.ToolStripStatusLabel34, Me.rodapeNomeDoImposto})
        Me.rodape1.Location = New System.Drawing.Point(0, 321)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(770, 22)
        Me.rodape1.TabIndex = 408
        Me.rodape1.Text = "StatusStrip2"
        Me.rodape1.Visible = False
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel6.Text = "Id:"
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Size = New System.Drawing.Size(29, 17)
        Me.rodapeCodigoProduto.Text = "Novo"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel4.Text = "Unidade:"
        '
        'rodapeCodigoUnidade
        '
        Me.rodapeCodigoUnidade.Name = "rodapeCodigoUnidade"
        Me.rodapeCodigoUnidade.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoUnidade.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel1.Text = "  Foto: "
        '
        'rodapeCaminhoDaFoto
        '
        Me.rodapeCaminhoDaFoto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCaminhoDaFoto.Name = "rodapeCaminhoDaFoto"
        Me.rodapeCaminhoDaFoto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCaminhoDaFoto.Text = "Vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel10.Text = "Crit. preço:"
        '
        'rodapeNomeCriterio
        '
        Me.rodapeNomeCriterio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeCriterio.ForeColor = System.Drawing.Color.Black
        Me.rodapeNomeCriterio.Name = "rodapeNomeCriterio"
        Me.rodapeNomeCriterio.Size = New System.Drawing.Size(86, 17)
        Me.rodapeNomeCriterio.Text = "Preço estático"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel8.Text = "Categoria: "
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoria.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoria.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel9.Text = "Id Criterio: "
        '
        'rodapeCodigoCriterio
        '
        Me.rodapeCodigoCriterio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCriterio.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCriterio.Name = "rodapeCodigoCriterio"
        Me.rodapeCodigoCriterio.Size = New System.Drawing.Size(23, 17)
        Me.rodapeCodigoCriterio.Text = "Est"
        '
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel25.Text = "Vale IVA: "
        '
        'rodapeValeIva
        '
        Me.rodapeValeIva.Name = "rodapeValeIva"
        Me.rodapeValeIva.Size = New System.Drawing.Size(29, 17)
        Me.rodapeValeIva.Text = "True"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(93, 17)
        Me.ToolStripStatusLabel34.Text = "Nome Imposto: "
        '
        'rodapeNomeDoImposto
        '
        Me.rodapeNomeDoImposto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeDoImposto.Name = "rodapeNomeDoImposto"
        Me.rodapeNomeDoImposto.Size = New System.Drawing.Size(28, 12)
        Me.rodapeNomeDoImposto.Text = "Vazio"
        '
        'validaCodigoDeBarras1
        '
        Me.validaCodigoDeBarras1.BackColor = System.Drawing.Color.Transparent
        Me.validaCodigoDeBarras1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCodigoDeBarras1.ForeColor = System.Drawing.Color.Red
        Me.validaCodigoDeBarras1.Location = New System.Drawing.Point(355, 9)
        Me.validaCodigoDeBarras1.Name = "validaCodigoDeBarras1"
        Me.validaCodigoDeBarras1.Size = New System.Drawing.Size(42, 23)
        Me.validaCodigoDeBarras1.TabIndex = 404
        Me.validaCodigoDeBarras1.Text = "**"
        Me.validaCodigoDeBarras1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaQuantidade
        '
        Me.validaQuantidade.BackColor = System.Drawing.Color.Transparent
        Me.validaQuantidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaQuantidade.ForeColor = System.Drawing.Color.Red
        Me.validaQuantidade.Location = New System.Drawing.Point(722, 126)
        Me.validaQuantidade.Name = "validaQuantidade"
        Me.validaQuantidade.Size = New System.Drawing.Size(42, 23)
        Me.validaQuantidade.TabIndex = 401
        Me.validaQuantidade.Text = "**"
        Me.validaQuantidade.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaNome
        '
        Me.validaNome.BackColor = System.Drawing.Color.Transparent
        Me.validaNome.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNome.ForeColor = System.Drawing.Color.Red
        Me.validaNome.Location = New System.Drawing.Point(722, 66)
        Me.validaNome.Name = "validaNome"
        Me.validaNome.Size = New System.Drawing.Size(42, 23)
        Me.validaNome.TabIndex = 399
        Me.validaNome.Text = "**"
        Me.validaNome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaMargemDeLucro
        '
        Me.validaMargemDeLucro.BackColor = System.Drawing.Color.Transparent
        Me.validaMargemDeLucro.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMargemDeLucro.ForeColor = System.Drawing.Color.Red
        Me.validaMargemDeLucro.Location = New System.Drawing.Point(434, 280)
        Me.validaMargemDeLucro.Name = "validaMargemDeLucro"
        Me.validaMargemDeLucro.Size = New System.Drawing.Size(42, 23)
        Me.validaMargemDeLucro.TabIndex = 398
        Me.validaMargemDeLucro.Text = "**"
        Me.validaMargemDeLucro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaPrecoDeCompra
        '
        Me.validaPrecoDeCompra.BackColor = System.Drawing.Color.Transparent
        Me.validaPrecoDeCompra.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPrecoDeCompra.ForeColor = System.Drawing.Color.Red
        Me.validaPrecoDeCompra.Location = New System.Drawing.Point(446, 250)
        Me.validaPrecoDeCompra.Name = "validaPrecoDeCompra"
        Me.validaPrecoDeCompra.Size = New System.Drawing.Size(42, 23)
        Me.validaPrecoDeCompra.TabIndex = 397
        Me.validaPrecoDeCompra.Text = "**"
        Me.validaPrecoDeCompra.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaMotivoDeIsencao
        '
        Me.validaMotivoDeIsencao.BackColor = System.Drawing.Color.Transparent
        Me.validaMotivoDeIsencao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMotivoDeIsencao.ForeColor = System.Drawing.Color.Red
        Me.validaMotivoDeIsencao.Location = New System.Drawing.Point(689, 220)
        Me.validaMotivoDeIsencao.Name = "validaMotivoDeIsencao"
        Me.validaMotivoDeIsencao.Size = New System.Drawing.Size(42, 23)
        Me.validaMotivoDeIsencao.TabIndex = 396
        Me.validaMotivoDeIsencao.Text = "**"
        Me.validaMotivoDeIsencao.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaTipoDeImposto
        '
        Me.validaTipoDeImposto.BackColor = System.Drawing.Color.Transparent
        Me.validaTipoDeImposto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaTipoDeImposto.ForeColor = System.Drawing.Color.Red
        Me.validaTipoDeImposto.Location = New System.Drawing.Point(689, 189)
        Me.validaTipoDeImposto.Name = "validaTipoDeImposto"
        Me.validaTipoDeImposto.Size = New System.Drawing.Size(42, 23)
        Me.validaTipoDeImposto.TabIndex = 395
        Me.validaTipoDeImposto.Text = "**"
        Me.validaTipoDeImposto.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaMetodoDeCusteio
        '
        Me.validaMetodoDeCusteio.BackColor = System.Drawing.Color.Transparent
        Me.validaMetodoDeCusteio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMetodoDeCusteio.ForeColor = System.Drawing.Color.Red
        Me.validaMetodoDeCusteio.Location = New System.Drawing.Point(688, 158)
        Me.validaMetodoDeCusteio.Name = "validaMetodoDeCusteio"
        Me.validaMetodoDeCusteio.Size = New System.Drawing.Size(42, 23)
        Me.validaMetodoDeCusteio.TabIndex = 394
        Me.validaMetodoDeCusteio.Text = "**"
        Me.validaMetodoDeCusteio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaUnidade
        '
        Me.validaUnidade.BackColor = System.Drawing.Color.Transparent
        Me.validaUnidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaUnidade.ForeColor = System.Drawing.Color.Red
        Me.validaUnidade.Location = New System.Drawing.Point(722, 128)
        Me.validaUnidade.Name = "validaUnidade"
        Me.validaUnidade.Size = New System.Drawing.Size(42, 23)
        Me.validaUnidade.TabIndex = 393
        Me.validaUnidade.Text = "**"
        Me.validaUnidade.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaCategoria
        '
        Me.validaCategoria.BackColor = System.Drawing.Color.Transparent
        Me.validaCategoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCategoria.ForeColor = System.Drawing.Color.Red
        Me.validaCategoria.Location = New System.Drawing.Point(722, 97)
        Me.validaCategoria.Name = "validaCategoria"
        Me.validaCategoria.Size = New System.Drawing.Size(42, 23)
        Me.validaCategoria.TabIndex = 392
        Me.validaCategoria.Text = "**"
        Me.validaCategoria.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaCodigoManual
        '
        Me.validaCodigoManual.BackColor = System.Drawing.Color.Transparent
        Me.validaCodigoManual.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCodigoManual.ForeColor = System.Drawing.Color.Red
        Me.validaCodigoManual.Location = New System.Drawing.Point(355, 38)
        Me.validaCodigoManual.Name = "validaCodigoManual"
        Me.validaCodigoManual.Size = New System.Drawing.Size(42, 23)
        Me.validaCodigoManual.TabIndex = 390
        Me.validaCodigoManual.Text = "**"
        Me.validaCodigoManual.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.validaCodigoManual.Visible = False
        '
        'imagemValidaNome
        '
        Me.imagemValidaNome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imagemValidaNome.Image = CType(resources.GetObject("imagemValidaNome.Image"), System.Drawing.Image)
        Me.imagemValidaNome.Location = New System.Drawing.Point(690, 66)
        Me.imagemValidaNome.Name = "imagemValidaNome"
        Me.imagemValidaNome.Size = New System.Drawing.Size(26, 23)
        Me.imagemValidaNome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemValidaNome.TabIndex = 388
        Me.imagemValidaNome.TabStop = False
        Me.imagemValidaNome.Visible = False
        '
        'textoQuantidadeGrossista
        '
        Me.textoQuantidadeGrossista.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidadeGrossista.Location = New System.Drawing.Point(632, 127)
        Me.textoQuantidadeGrossista.Name = "textoQuantidadeGrossista"
        Me.textoQuantidadeGrossista.Size = New System.Drawing.Size(52, 23)
        Me.textoQuantidadeGrossista.TabIndex = 387
        Me.textoQuantidadeGrossista.Text = "1"
        Me.textoQuantidadeGrossista.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoPrecoDeCompra1
        '
        Me.textoPrecoDeCompra1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoDeCompra1.Location = New System.Drawing.Point(177, 249)
        Me.textoPrecoDeCompra1.Name = "textoPrecoDeCompra1"
        Me.textoPrecoDeCompra1.Size = New System.Drawing.Size(210, 23)
        Me.textoPrecoDeCompra1.TabIndex = 8
        '
        'textoTaxa
        '
        Me.textoTaxa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxa.Location = New System.Drawing.Point(177, 280)
        Me.textoTaxa.Name = "textoTaxa"
        Me.textoTaxa.Size = New System.Drawing.Size(210, 23)
        Me.textoTaxa.TabIndex = 9
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(177, 66)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(507, 23)
        Me.textoDesignacao.TabIndex = 2
        '
        'textoCodigoBarras
        '
        Me.textoCodigoBarras.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoBarras.Location = New System.Drawing.Point(178, 9)
        Me.textoCodigoBarras.Name = "textoCodigoBarras"
        Me.textoCodigoBarras.Size = New System.Drawing.Size(171, 23)
        Me.textoCodigoBarras.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(7, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(165, 23)
        Me.Label17.TabIndex = 381
        Me.Label17.Text = "CÔDIGO/ID:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoCodigoManual
        '
        Me.textoCodigoManual.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoManual.Location = New System.Drawing.Point(178, 38)
        Me.textoCodigoManual.Name = "textoCodigoManual"
        Me.textoCodigoManual.Size = New System.Drawing.Size(171, 23)
        Me.textoCodigoManual.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(393, 249)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 23)
        Me.Label5.TabIndex = 368
        Me.Label5.Text = "AOA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaMotivoDeIsencao
        '
        Me.legendaMotivoDeIsencao.BackColor = System.Drawing.Color.Transparent
        Me.legendaMotivoDeIsencao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMotivoDeIsencao.Location = New System.Drawing.Point(5, 218)
        Me.legendaMotivoDeIsencao.Name = "legendaMotivoDeIsencao"
        Me.legendaMotivoDeIsencao.Size = New System.Drawing.Size(165, 25)
        Me.legendaMotivoDeIsencao.TabIndex = 367
        Me.legendaMotivoDeIsencao.Text = "MOTIVO DE ISENÇÃO:"
        Me.legendaMotivoDeIsencao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMotivoIsencao
        '
        Me.comboMotivoIsencao.BackColor = System.Drawing.SystemColors.Info
        Me.comboMotivoIsencao.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMotivoIsencao.ForeColor = System.Drawing.Color.Black
        Me.comboMotivoIsencao.FormattingEnabled = True
        Me.comboMotivoIsencao.Location = New System.Drawing.Point(178, 218)
        Me.comboMotivoIsencao.Name = "comboMotivoIsencao"
        Me.comboMotivoIsencao.Size = New System.Drawing.Size(505, 25)
        Me.comboMotivoIsencao.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(4, 187)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(167, 25)
        Me.Label23.TabIndex = 365
        Me.Label23.Text = "TIPO DE IMPOSTO:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboImposto
        '
        Me.comboImposto.BackColor = System.Drawing.SystemColors.Info
        Me.comboImposto.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboImposto.ForeColor = System.Drawing.Color.Black
        Me.comboImposto.FormattingEnabled = True
        Me.comboImposto.Location = New System.Drawing.Point(178, 187)
        Me.comboImposto.Name = "comboImposto"
        Me.comboImposto.Size = New System.Drawing.Size(505, 25)
        Me.comboImposto.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(393, 280)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 23)
        Me.Label19.TabIndex = 354
        Me.Label19.Text = "%"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(166, 23)
        Me.Label3.TabIndex = 353
        Me.Label3.Text = "MARGEM DE LUCRO:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 249)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(166, 23)
        Me.Label8.TabIndex = 350
        Me.Label8.Text = "PREÇO DE CUSTO:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(4, 156)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(167, 25)
        Me.Label15.TabIndex = 345
        Me.Label15.Text = "MÉTODO DE CUSTEIO:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMetodo
        '
        Me.comboMetodo.BackColor = System.Drawing.SystemColors.Info
        Me.comboMetodo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMetodo.ForeColor = System.Drawing.Color.Black
        Me.comboMetodo.FormattingEnabled = True
        Me.comboMetodo.Items.AddRange(New Object() {"FIFO", "LIFO", "CMP"})
        Me.comboMetodo.Location = New System.Drawing.Point(177, 156)
        Me.comboMetodo.Name = "comboMetodo"
        Me.comboMetodo.Size = New System.Drawing.Size(505, 25)
        Me.comboMetodo.TabIndex = 5
        '
        'legendaValidaBarCode
        '
        Me.legendaValidaBarCode.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaBarCode.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaBarCode.Location = New System.Drawing.Point(415, 8)
        Me.legendaValidaBarCode.Name = "legendaValidaBarCode"
        Me.legendaValidaBarCode.Size = New System.Drawing.Size(332, 23)
        Me.legendaValidaBarCode.TabIndex = 339
        Me.legendaValidaBarCode.Text = "Vazio"
        Me.legendaValidaBarCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.legendaValidaBarCode.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(549, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 23)
        Me.Label7.TabIndex = 338
        Me.Label7.Text = "Contém:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoNovaUnidade
        '
        Me.botaoNovaUnidade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovaUnidade.Image = CType(resources.GetObject("botaoNovaUnidade.Image"), System.Drawing.Image)
        Me.botaoNovaUnidade.Location = New System.Drawing.Point(690, 127)
        Me.botaoNovaUnidade.Name = "botaoNovaUnidade"
        Me.botaoNovaUnidade.Size = New System.Drawing.Size(26, 24)
        Me.botaoNovaUnidade.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoNovaUnidade.TabIndex = 335
        Me.botaoNovaUnidade.TabStop = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(167, 24)
        Me.Label18.TabIndex = 334
        Me.Label18.Text = "UNIDADE À GROSSO:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboUnidadeGrossista
        '
        Me.comboUnidadeGrossista.BackColor = System.Drawing.SystemColors.Info
        Me.comboUnidadeGrossista.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboUnidadeGrossista.FormattingEnabled = True
        Me.comboUnidadeGrossista.Location = New System.Drawing.Point(177, 126)
        Me.comboUnidadeGrossista.Name = "comboUnidadeGrossista"
        Me.comboUnidadeGrossista.Size = New System.Drawing.Size(366, 24)
        Me.comboUnidadeGrossista.TabIndex = 4
        '
        'botaoNovaMicroCategoria
        '
        Me.botaoNovaMicroCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovaMicroCategoria.Image = CType(resources.GetObject("botaoNovaMicroCategoria.Image"), System.Drawing.Image)
        Me.botaoNovaMicroCategoria.Location = New System.Drawing.Point(690, 95)
        Me.botaoNovaMicroCategoria.Name = "botaoNovaMicroCategoria"
        Me.botaoNovaMicroCategoria.Size = New System.Drawing.Size(26, 25)
        Me.botaoNovaMicroCategoria.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoNovaMicroCategoria.TabIndex = 322
        Me.botaoNovaMicroCategoria.TabStop = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 95)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(167, 25)
        Me.Label14.TabIndex = 313
        Me.Label14.Text = "FAMÍLIA/CATEGORIA:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 23)
        Me.Label2.TabIndex = 312
        Me.Label2.Text = "CÔDIGO. BARRAS:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 23)
        Me.Label1.TabIndex = 311
        Me.Label1.Text = "NOME DO PRODUTO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMicroCategoria
        '
        Me.comboMicroCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.comboMicroCategoria.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMicroCategoria.ForeColor = System.Drawing.Color.Black
        Me.comboMicroCategoria.FormattingEnabled = True
        Me.comboMicroCategoria.Location = New System.Drawing.Point(177, 95)
        Me.comboMicroCategoria.Name = "comboMicroCategoria"
        Me.comboMicroCategoria.Size = New System.Drawing.Size(507, 25)
        Me.comboMicroCategoria.TabIndex = 3
        '
        'paginaAlerta
        '
        Me.paginaAlerta.Controls.Add(Me.Panel7)
        Me.paginaAlerta.ImageIndex = 5
        Me.paginaAlerta.Location = New System.Drawing.Point(4, 32)
        Me.paginaAlerta.Name = "paginaAlerta"
        Me.paginaAlerta.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaAlerta.Size = New System.Drawing.Size(776, 360)
        Me.paginaAlerta.TabIndex = 2
        Me.paginaAlerta.Text = "EXISTÊNCIAS"
        Me.paginaAlerta.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.GroupBox5)
        Me.Panel7.Controls.Add(Me.GroupBox4)
        Me.Panel7.Controls.Add(Me.botaoVerFicha)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(770, 354)
        Me.Panel7.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.estoqueActual)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.dataUltimaEntrada)
        Me.GroupBox5.Controls.Add(Me.textoEstoqueSituação)
        Me.GroupBox5.Controls.Add(Me.dataUltimaSaida)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 142)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(344, 135)
        Me.GroupBox5.TabIndex = 335
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Limites de Estoque"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 22)
        Me.Label9.TabIndex = 329
        Me.Label9.Text = "Última Entrada:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 24)
        Me.Label12.TabIndex = 327
        Me.Label12.Text = "Situação:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 22)
        Me.Label13.TabIndex = 326
        Me.Label13.Text = "Última saída:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'estoqueActual
        '
        Me.estoqueActual.BackColor = System.Drawing.Color.Transparent
        Me.estoqueActual.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estoqueActual.Location = New System.Drawing.Point(163, 68)
        Me.estoqueActual.Name = "estoqueActual"
        Me.estoqueActual.Size = New System.Drawing.Size(134, 22)
        Me.estoqueActual.TabIndex = 332
        Me.estoqueActual.Text = "0"
        Me.estoqueActual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 22)
        Me.Label11.TabIndex = 328
        Me.Label11.Text = "Estoque actual:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dataUltimaEntrada
        '
        Me.dataUltimaEntrada.BackColor = System.Drawing.Color.Transparent
        Me.dataUltimaEntrada.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataUltimaEntrada.Location = New System.Drawing.Point(163, 18)
        Me.dataUltimaEntrada.Name = "dataUltimaEntrada"
        Me.dataUltimaEntrada.Size = New System.Drawing.Size(134, 22)
        Me.dataUltimaEntrada.TabIndex = 333
        Me.dataUltimaEntrada.Text = "----"
        Me.dataUltimaEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoEstoqueSituação
        '
        Me.textoEstoqueSituação.BackColor = System.Drawing.Color.Transparent
        Me.textoEstoqueSituação.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEstoqueSituação.Location = New System.Drawing.Point(163, 94)
        Me.textoEstoqueSituação.Name = "textoEstoqueSituação"
        Me.textoEstoqueSituação.Size = New System.Drawing.Size(134, 24)
        Me.textoEstoqueSituação.TabIndex = 331
        Me.textoEstoqueSituação.Text = "----"
        Me.textoEstoqueSituação.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dataUltimaSaida
        '
        Me.dataUltimaSaida.BackColor = System.Drawing.Color.Transparent
        Me.dataUltimaSaida.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataUltimaSaida.Location = New System.Drawing.Point(163, 43)
        Me.dataUltimaSaida.Name = "dataUltimaSaida"
        Me.dataUltimaSaida.Size = New System.Drawing.Size(134, 22)
        Me.dataUltimaSaida.TabIndex = 330
        Me.dataUltimaSaida.Text = "----"
        Me.dataUltimaSaida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.textoLimiteMaximo)
        Me.GroupBox4.Controls.Add(Me.textoLimitePreventivo)
        Me.GroupBox4.Controls.Add(Me.textoLimiteMinimo)
        Me.GroupBox4.Controls.Add(Me.validaStockMaximo)
        Me.GroupBox4.Controls.Add(Me.validaLimiteDeAlerta)
        Me.GroupBox4.Controls.Add(Me.validaStockMinimo)
        Me.GroupBox4.Controls.Add(Me.legendaEstoqueMinimo)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.legendaLimiteMaximo)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 126)
        Me.GroupBox4.TabIndex = 334
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Limites de stock"
        '
        'textoLimiteMaximo
        '
        Me.textoLimiteMaximo.BackColor = System.Drawing.Color.White
        Me.textoLimiteMaximo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLimiteMaximo.Location = New System.Drawing.Point(161, 75)
        Me.textoLimiteMaximo.Name = "textoLimiteMaximo"
        Me.textoLimiteMaximo.Size = New System.Drawing.Size(87, 23)
        Me.textoLimiteMaximo.TabIndex = 15
        '
        'textoLimitePreventivo
        '
        Me.textoLimitePreventivo.BackColor = System.Drawing.Color.White
        Me.textoLimitePreventivo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLimitePreventivo.Location = New System.Drawing.Point(161, 45)
        Me.textoLimitePreventivo.Name = "textoLimitePreventivo"
        Me.textoLimitePreventivo.Size = New System.Drawing.Size(87, 23)
        Me.textoLimitePreventivo.TabIndex = 14
        Me.textoLimitePreventivo.Text = "10"
        '
        'textoLimiteMinimo
        '
        Me.textoLimiteMinimo.BackColor = System.Drawing.Color.White
        Me.textoLimiteMinimo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLimiteMinimo.Location = New System.Drawing.Point(161, 18)
        Me.textoLimiteMinimo.Name = "textoLimiteMinimo"
        Me.textoLimiteMinimo.Size = New System.Drawing.Size(87, 23)
        Me.textoLimiteMinimo.TabIndex = 13
        Me.textoLimiteMinimo.Text = "0"
        '
        'validaStockMaximo
        '
        Me.validaStockMaximo.BackColor = System.Drawing.Color.White
        Me.validaStockMaximo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaStockMaximo.ForeColor = System.Drawing.Color.Red
        Me.validaStockMaximo.Location = New System.Drawing.Point(255, 75)
        Me.validaStockMaximo.Name = "validaStockMaximo"
        Me.validaStockMaximo.Size = New System.Drawing.Size(42, 23)
        Me.validaStockMaximo.TabIndex = 393
        Me.validaStockMaximo.Text = "**"
        Me.validaStockMaximo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaLimiteDeAlerta
        '
        Me.validaLimiteDeAlerta.BackColor = System.Drawing.Color.White
        Me.validaLimiteDeAlerta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaLimiteDeAlerta.ForeColor = System.Drawing.Color.Red
        Me.validaLimiteDeAlerta.Location = New System.Drawing.Point(255, 45)
        Me.validaLimiteDeAlerta.Name = "validaLimiteDeAlerta"
        Me.validaLimiteDeAlerta.Size = New System.Drawing.Size(42, 23)
        Me.validaLimiteDeAlerta.TabIndex = 392
        Me.validaLimiteDeAlerta.Text = "**"
        Me.validaLimiteDeAlerta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaStockMinimo
        '
        Me.validaStockMinimo.BackColor = System.Drawing.Color.White
        Me.validaStockMinimo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaStockMinimo.ForeColor = System.Drawing.Color.Red
        Me.validaStockMinimo.Location = New System.Drawing.Point(255, 18)
        Me.validaStockMinimo.Name = "validaStockMinimo"
        Me.validaStockMinimo.Size = New System.Drawing.Size(42, 23)
        Me.validaStockMinimo.TabIndex = 391
        Me.validaStockMinimo.Text = "**"
        Me.validaStockMinimo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'legendaEstoqueMinimo
        '
        Me.legendaEstoqueMinimo.BackColor = System.Drawing.Color.White
        Me.legendaEstoqueMinimo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaEstoqueMinimo.Location = New System.Drawing.Point(10, 18)
        Me.legendaEstoqueMinimo.Name = "legendaEstoqueMinimo"
        Me.legendaEstoqueMinimo.Size = New System.Drawing.Size(147, 23)
        Me.legendaEstoqueMinimo.TabIndex = 324
        Me.legendaEstoqueMinimo.Text = "Estoque Mínimo:"
        Me.legendaEstoqueMinimo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(147, 23)
        Me.Label10.TabIndex = 323
        Me.Label10.Text = "Limite de alerta:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaLimiteMaximo
        '
        Me.legendaLimiteMaximo.BackColor = System.Drawing.Color.White
        Me.legendaLimiteMaximo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaLimiteMaximo.Location = New System.Drawing.Point(10, 75)
        Me.legendaLimiteMaximo.Name = "legendaLimiteMaximo"
        Me.legendaLimiteMaximo.Size = New System.Drawing.Size(147, 23)
        Me.legendaLimiteMaximo.TabIndex = 325
        Me.legendaLimiteMaximo.Text = "Estoque Máximo:"
        Me.legendaLimiteMaximo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoVerFicha
        '
        Me.botaoVerFicha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVerFicha.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoVerFicha.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoVerFicha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoVerFicha.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerFicha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoVerFicha.Image = CType(resources.GetObject("botaoVerFicha.Image"), System.Drawing.Image)
        Me.botaoVerFicha.Location = New System.Drawing.Point(6, 287)
        Me.botaoVerFicha.Name = "botaoVerFicha"
        Me.botaoVerFicha.Size = New System.Drawing.Size(287, 39)
        Me.botaoVerFicha.TabIndex = 289
        Me.botaoVerFicha.Text = "Ver ficha de estoque"
        Me.botaoVerFicha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoVerFicha.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoVerFicha.UseVisualStyleBackColor = True
        '
        'paginaOutros
        '
        Me.paginaOutros.BackColor = System.Drawing.Color.White
        Me.paginaOutros.Controls.Add(Me.validaGarantia)
        Me.paginaOutros.Controls.Add(Me.validaNumeroONU)
        Me.paginaOutros.Controls.Add(Me.Label25)
        Me.paginaOutros.Controls.Add(Me.textoTempoDeGarantia)
        Me.paginaOutros.Controls.Add(Me.Label21)
        Me.paginaOutros.Controls.Add(Me.textonumeroONU)
        Me.paginaOutros.Controls.Add(Me.Label6)
        Me.paginaOutros.Controls.Add(Me.GroupBox2)
        Me.paginaOutros.Controls.Add(Me.GroupBox1)
        Me.paginaOutros.ImageIndex = 4
        Me.paginaOutros.Location = New System.Drawing.Point(4, 32)
        Me.paginaOutros.Name = "paginaOutros"
        Me.paginaOutros.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaOutros.Size = New System.Drawing.Size(776, 360)
        Me.paginaOutros.TabIndex = 3
        Me.paginaOutros.Text = "MAIS INFORMAÇÕES"
        '
        'validaGarantia
        '
        Me.validaGarantia.BackColor = System.Drawing.Color.Transparent
        Me.validaGarantia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGarantia.ForeColor = System.Drawing.Color.Green
        Me.validaGarantia.Location = New System.Drawing.Point(311, 248)
        Me.validaGarantia.Name = "validaGarantia"
        Me.validaGarantia.Size = New System.Drawing.Size(42, 23)
        Me.validaGarantia.TabIndex = 392
        Me.validaGarantia.Text = "**"
        Me.validaGarantia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.validaGarantia.Visible = False
        '
        'validaNumeroONU
        '
        Me.validaNumeroONU.BackColor = System.Drawing.Color.Transparent
        Me.validaNumeroONU.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNumeroONU.ForeColor = System.Drawing.Color.Green
        Me.validaNumeroONU.Location = New System.Drawing.Point(390, 14)
        Me.validaNumeroONU.Name = "validaNumeroONU"
        Me.validaNumeroONU.Size = New System.Drawing.Size(42, 23)
        Me.validaNumeroONU.TabIndex = 391
        Me.validaNumeroONU.Text = "**"
        Me.validaNumeroONU.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.validaNumeroONU.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(249, 242)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(138, 29)
        Me.Label25.TabIndex = 342
        Me.Label25.Text = "Dias"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoTempoDeGarantia
        '
        Me.textoTempoDeGarantia.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTempoDeGarantia.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoDeGarantia.ForeColor = System.Drawing.Color.Black
        Me.textoTempoDeGarantia.HintForeColor = System.Drawing.Color.Empty
        Me.textoTempoDeGarantia.HintText = ""
        Me.textoTempoDeGarantia.isPassword = False
        Me.textoTempoDeGarantia.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTempoDeGarantia.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTempoDeGarantia.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTempoDeGarantia.LineThickness = 1
        Me.textoTempoDeGarantia.Location = New System.Drawing.Point(149, 242)
        Me.textoTempoDeGarantia.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTempoDeGarantia.Name = "textoTempoDeGarantia"
        Me.textoTempoDeGarantia.Size = New System.Drawing.Size(90, 29)
        Me.textoTempoDeGarantia.TabIndex = 18
        Me.textoTempoDeGarantia.Text = "0"
        Me.textoTempoDeGarantia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 242)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 29)
        Me.Label21.TabIndex = 341
        Me.Label21.Text = "Garantia:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textonumeroONU
        '
        Me.textonumeroONU.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textonumeroONU.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textonumeroONU.ForeColor = System.Drawing.Color.Black
        Me.textonumeroONU.HintForeColor = System.Drawing.Color.Empty
        Me.textonumeroONU.HintText = ""
        Me.textonumeroONU.isPassword = False
        Me.textonumeroONU.LineFocusedColor = System.Drawing.Color.Blue
        Me.textonumeroONU.LineIdleColor = System.Drawing.Color.Gray
        Me.textonumeroONU.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textonumeroONU.LineThickness = 1
        Me.textonumeroONU.Location = New System.Drawing.Point(98, 8)
        Me.textonumeroONU.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textonumeroONU.Name = "textonumeroONU"
        Me.textonumeroONU.Size = New System.Drawing.Size(285, 29)
        Me.textonumeroONU.TabIndex = 16
        Me.textonumeroONU.Text = "0"
        Me.textonumeroONU.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 29)
        Me.Label6.TabIndex = 339
        Me.Label6.Text = "Nº ONU:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FotoFornecedor)
        Me.GroupBox2.Controls.Add(Me.botaoBuscaFoto)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(454, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(185, 229)
        Me.GroupBox2.TabIndex = 202
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fotografia"
        '
        'FotoFornecedor
        '
        Me.FotoFornecedor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FotoFornecedor.Dock = System.Windows.Forms.DockStyle.Top
        Me.FotoFornecedor.Location = New System.Drawing.Point(3, 19)
        Me.FotoFornecedor.Name = "FotoFornecedor"
        Me.FotoFornecedor.Size = New System.Drawing.Size(179, 174)
        Me.FotoFornecedor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoFornecedor.TabIndex = 145
        Me.FotoFornecedor.TabStop = False
        '
        'botaoBuscaFoto
        '
        Me.botaoBuscaFoto.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoBuscaFoto.Location = New System.Drawing.Point(26, 200)
        Me.botaoBuscaFoto.Name = "botaoBuscaFoto"
        Me.botaoBuscaFoto.Size = New System.Drawing.Size(118, 23)
        Me.botaoBuscaFoto.TabIndex = 19
        Me.botaoBuscaFoto.TabStop = True
        Me.botaoBuscaFoto.Text = "Buscar a foto"
        Me.botaoBuscaFoto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.textoComentario)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(377, 178)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "OBSERVAÇÃO (Opçional)"
        '
        'textoComentario
        '
        Me.textoComentario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoComentario.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentario.Location = New System.Drawing.Point(3, 19)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(371, 156)
        Me.textoComentario.TabIndex = 17
        Me.textoComentario.Text = ""
        '
        'paginaDesconto
        '
        Me.paginaDesconto.Controls.Add(Me.Panel6)
        Me.paginaDesconto.Location = New System.Drawing.Point(4, 32)
        Me.paginaDesconto.Name = "paginaDesconto"
        Me.paginaDesconto.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaDesconto.Size = New System.Drawing.Size(776, 360)
        Me.paginaDesconto.TabIndex = 4
        Me.paginaDesconto.Text = "DESCONTO & PROMOÇÕES"
        Me.paginaDesconto.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.validaDesconto)
        Me.Panel6.Controls.Add(Me.textoDesconto)
        Me.Panel6.Controls.Add(Me.comboDescontoUnidade)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(770, 354)
        Me.Panel6.TabIndex = 0
        '
        'validaDesconto
        '
        Me.validaDesconto.BackColor = System.Drawing.Color.Transparent
        Me.validaDesconto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaDesconto.ForeColor = System.Drawing.Color.Green
        Me.validaDesconto.Location = New System.Drawing.Point(399, 19)
        Me.validaDesconto.Name = "validaDesconto"
        Me.validaDesconto.Size = New System.Drawing.Size(42, 23)
        Me.validaDesconto.TabIndex = 391
        Me.validaDesconto.Text = "**"
        Me.validaDesconto.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'textoDesconto
        '
        Me.textoDesconto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesconto.Location = New System.Drawing.Point(199, 19)
        Me.textoDesconto.Name = "textoDesconto"
        Me.textoDesconto.Size = New System.Drawing.Size(86, 23)
        Me.textoDesconto.TabIndex = 20
        Me.textoDesconto.Text = "0"
        Me.textoDesconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'comboDescontoUnidade
        '
        Me.comboDescontoUnidade.BackColor = System.Drawing.Color.White
        Me.comboDescontoUnidade.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboDescontoUnidade.ForeColor = System.Drawing.Color.Black
        Me.comboDescontoUnidade.FormattingEnabled = True
        Me.comboDescontoUnidade.Items.AddRange(New Object() {"%", "KZ"})
        Me.comboDescontoUnidade.Location = New System.Drawing.Point(291, 19)
        Me.comboDescontoUnidade.Name = "comboDescontoUnidade"
        Me.comboDescontoUnidade.Size = New System.Drawing.Size(102, 25)
        Me.comboDescontoUnidade.TabIndex = 21
        Me.comboDescontoUnidade.Text = "%"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(5, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(188, 23)
        Me.Label24.TabIndex = 387
        Me.Label24.Text = "Desconto promocional:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 474)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(784, 78)
        Me.Panel3.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.legendaPrecoComDescontoSemIVA)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.legendataXaDoIva)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.legendaValorAcrescentado)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.legendaIVA)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.legendaPrecoSemDescontoSemIVA)
        Me.GroupBox3.Controls.Add(Me.legendaPrecoComIva)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(783, 70)
        Me.GroupBox3.TabIndex = 370
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Preços"
        '
        'legendaPrecoComDescontoSemIVA
        '
        Me.legendaPrecoComDescontoSemIVA.BackColor = System.Drawing.Color.White
        Me.legendaPrecoComDescontoSemIVA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoComDescontoSemIVA.ForeColor = System.Drawing.Color.Green
        Me.legendaPrecoComDescontoSemIVA.Location = New System.Drawing.Point(220, 41)
        Me.legendaPrecoComDescontoSemIVA.Name = "legendaPrecoComDescontoSemIVA"
        Me.legendaPrecoComDescontoSemIVA.Size = New System.Drawing.Size(107, 23)
        Me.legendaPrecoComDescontoSemIVA.TabIndex = 351
        Me.legendaPrecoComDescontoSemIVA.Text = "00000"
        Me.legendaPrecoComDescontoSemIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(220, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(107, 23)
        Me.Label28.TabIndex = 352
        Me.Label28.Text = "P. V - Desconto:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendataXaDoIva
        '
        Me.legendataXaDoIva.BackColor = System.Drawing.Color.White
        Me.legendataXaDoIva.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendataXaDoIva.ForeColor = System.Drawing.Color.Blue
        Me.legendataXaDoIva.Location = New System.Drawing.Point(333, 41)
        Me.legendataXaDoIva.Name = "legendataXaDoIva"
        Me.legendataXaDoIva.Size = New System.Drawing.Size(86, 23)
        Me.legendataXaDoIva.TabIndex = 349
        Me.legendataXaDoIva.Text = "00000"
        Me.legendataXaDoIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(333, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(86, 23)
        Me.Label27.TabIndex = 350
        Me.Label27.Text = "Taxa do IVA:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaValorAcrescentado
        '
        Me.legendaValorAcrescentado.BackColor = System.Drawing.Color.White
        Me.legendaValorAcrescentado.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorAcrescentado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.legendaValorAcrescentado.Location = New System.Drawing.Point(6, 41)
        Me.legendaValorAcrescentado.Name = "legendaValorAcrescentado"
        Me.legendaValorAcrescentado.Size = New System.Drawing.Size(106, 23)
        Me.legendaValorAcrescentado.TabIndex = 347
        Me.legendaValorAcrescentado.Text = "00000"
        Me.legendaValorAcrescentado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 23)
        Me.Label4.TabIndex = 348
        Me.Label4.Text = "Lucro:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaIVA
        '
        Me.legendaIVA.BackColor = System.Drawing.Color.White
        Me.legendaIVA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIVA.ForeColor = System.Drawing.Color.Blue
        Me.legendaIVA.Location = New System.Drawing.Point(426, 41)
        Me.legendaIVA.Name = "legendaIVA"
        Me.legendaIVA.Size = New System.Drawing.Size(79, 23)
        Me.legendaIVA.TabIndex = 345
        Me.legendaIVA.Text = "00000"
        Me.legendaIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(426, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 23)
        Me.Label20.TabIndex = 346
        Me.Label20.Text = "IVA:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoSemDescontoSemIVA
        '
        Me.legendaPrecoSemDescontoSemIVA.BackColor = System.Drawing.Color.White
        Me.legendaPrecoSemDescontoSemIVA.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoSemDescontoSemIVA.ForeColor = System.Drawing.Color.Green
        Me.legendaPrecoSemDescontoSemIVA.Location = New System.Drawing.Point(117, 41)
        Me.legendaPrecoSemDescontoSemIVA.Name = "legendaPrecoSemDescontoSemIVA"
        Me.legendaPrecoSemDescontoSemIVA.Size = New System.Drawing.Size(96, 23)
        Me.legendaPrecoSemDescontoSemIVA.TabIndex = 343
        Me.legendaPrecoSemDescontoSemIVA.Text = "00000"
        Me.legendaPrecoSemDescontoSemIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoComIva
        '
        Me.legendaPrecoComIva.BackColor = System.Drawing.Color.White
        Me.legendaPrecoComIva.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoComIva.ForeColor = System.Drawing.Color.Black
        Me.legendaPrecoComIva.Location = New System.Drawing.Point(510, 40)
        Me.legendaPrecoComIva.Name = "legendaPrecoComIva"
        Me.legendaPrecoComIva.Size = New System.Drawing.Size(194, 23)
        Me.legendaPrecoComIva.TabIndex = 277
        Me.legendaPrecoComIva.Text = "00000"
        Me.legendaPrecoComIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(511, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(193, 23)
        Me.Label22.TabIndex = 278
        Me.Label22.Text = "PREÇO DE VENDA:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(117, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 23)
        Me.Label16.TabIndex = 344
        Me.Label16.Text = "P. Venda:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.LegendaValidacao)
        Me.Panel2.Controls.Add(Me.botaoEditar)
        Me.Panel2.Controls.Add(Me.botaoAdicionar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(784, 51)
        Me.Panel2.TabIndex = 0
        '
        'LegendaValidacao
        '
        Me.LegendaValidacao.BackColor = System.Drawing.Color.Transparent
        Me.LegendaValidacao.Dock = System.Windows.Forms.DockStyle.Right
        Me.LegendaValidacao.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LegendaValidacao.ForeColor = System.Drawing.Color.Red
        Me.LegendaValidacao.Location = New System.Drawing.Point(242, 0)
        Me.LegendaValidacao.Name = "LegendaValidacao"
        Me.LegendaValidacao.Size = New System.Drawing.Size(542, 51)
        Me.LegendaValidacao.TabIndex = 389
        Me.LegendaValidacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoEditar
        '
        Me.botaoEditar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEditar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoEditar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoEditar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEditar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoEditar.Image = CType(resources.GetObject("botaoEditar.Image"), System.Drawing.Image)
        Me.botaoEditar.Location = New System.Drawing.Point(106, 6)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(112, 38)
        Me.botaoEditar.TabIndex = 385
        Me.botaoEditar.Text = "Cancelar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdicionar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAdicionar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAdicionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAdicionar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAdicionar.Image = CType(resources.GetObject("botaoAdicionar.Image"), System.Drawing.Image)
        Me.botaoAdicionar.Location = New System.Drawing.Point(7, 6)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(87, 38)
        Me.botaoAdicionar.TabIndex = 384
        Me.botaoAdicionar.Text = "Salvar"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'tempoNomeProduto
        '
        Me.tempoNomeProduto.Interval = 1000
        '
        'F02ProdutosPro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 552)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "F02ProdutosPro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REGISTO DE PRODUTO"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaBase.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.imagemValidaCodigoManual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.rodape5.ResumeLayout(False)
        Me.rodape5.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        CType(Me.imagemValidaNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoNovaUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoNovaMicroCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paginaAlerta.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.paginaOutros.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.FotoFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.paginaDesconto.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
