Partial Class FrmAddServicoEncoLava
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddServicoEncoLava))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel70 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoDescricaoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel72 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoPrecoUnitarioVisulizacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel73 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoStockExistente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel75 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoPesquisaPorCodigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboCor = New System.Windows.Forms.ComboBox()
        Me.textoObservacaoNossa = New System.Windows.Forms.RichTextBox()
        Me.botaoAddProduto = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.NumericUpDown()
        Me.comboProduto = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel67 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEnderecoLegivel = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.ToolStripStatusLabel69 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataUltmoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoCores = New System.Windows.Forms.LinkLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Rodape7.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        Me.Rodape4.SuspendLayout()
        Me.Rodape3.SuspendLayout()
        Me.Rodape2.SuspendLayout()
        Me.Rodape1.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(750, 330)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.botaoCores)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.StatusStrip3)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.comboCor)
        Me.Panel4.Controls.Add(Me.textoObservacaoNossa)
        Me.Panel4.Controls.Add(Me.botaoAddProduto)
        Me.Panel4.Controls.Add(Me.TextBox1)
        Me.Panel4.Controls.Add(Me.comboProduto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 31)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(750, 252)
        Me.Panel4.TabIndex = 2
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel70, Me.textoDescricaoProduto, Me.ToolStripStatusLabel72, Me.textoPrecoUnitarioVisulizacao, Me.ToolStripStatusLabel73, Me.textoStockExistente, Me.ToolStripStatusLabel75, Me.textoPesquisaPorCodigo})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 230)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(750, 22)
        Me.StatusStrip3.TabIndex = 255
        Me.StatusStrip3.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel70
        '
        Me.ToolStripStatusLabel70.Name = "ToolStripStatusLabel70"
        Me.ToolStripStatusLabel70.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel70.Text = "Descrição:"
        '
        'textoDescricaoProduto
        '
        Me.textoDescricaoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescricaoProduto.ForeColor = System.Drawing.Color.Blue
        Me.textoDescricaoProduto.Name = "textoDescricaoProduto"
        Me.textoDescricaoProduto.Size = New System.Drawing.Size(36, 17)
        Me.textoDescricaoProduto.Text = "Vazio"
        '
        'ToolStripStatusLabel72
        '
        Me.ToolStripStatusLabel72.Name = "ToolStripStatusLabel72"
        Me.ToolStripStatusLabel72.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel72.Text = "Preço:"
        '
        'textoPrecoUnitarioVisulizacao
        '
        Me.textoPrecoUnitarioVisulizacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoUnitarioVisulizacao.ForeColor = System.Drawing.Color.Blue
        Me.textoPrecoUnitarioVisulizacao.Name = "textoPrecoUnitarioVisulizacao"
        Me.textoPrecoUnitarioVisulizacao.Size = New System.Drawing.Size(36, 17)
        Me.textoPrecoUnitarioVisulizacao.Text = "Vazio"
        '
        'ToolStripStatusLabel73
        '
        Me.ToolStripStatusLabel73.Name = "ToolStripStatusLabel73"
        Me.ToolStripStatusLabel73.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel73.Text = "Estoque:"
        '
        'textoStockExistente
        '
        Me.textoStockExistente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoStockExistente.ForeColor = System.Drawing.Color.Blue
        Me.textoStockExistente.Name = "textoStockExistente"
        Me.textoStockExistente.Size = New System.Drawing.Size(36, 17)
        Me.textoStockExistente.Text = "Vazio"
        '
        'ToolStripStatusLabel75
        '
        Me.ToolStripStatusLabel75.Name = "ToolStripStatusLabel75"
        Me.ToolStripStatusLabel75.Size = New System.Drawing.Size(117, 17)
        Me.ToolStripStatusLabel75.Text = "Pesquisa por codigo:"
        '
        'textoPesquisaPorCodigo
        '
        Me.textoPesquisaPorCodigo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisaPorCodigo.ForeColor = System.Drawing.Color.Blue
        Me.textoPesquisaPorCodigo.Name = "textoPesquisaPorCodigo"
        Me.textoPesquisaPorCodigo.Size = New System.Drawing.Size(36, 17)
        Me.textoPesquisaPorCodigo.Text = "Vazio"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 27)
        Me.Label4.TabIndex = 125
        Me.Label4.Text = "Quantidade:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 27)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "Serviço:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 67)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Observação:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 27)
        Me.Label1.TabIndex = 122
        Me.Label1.Text = "Cor do artigo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCor
        '
        Me.comboCor.BackColor = System.Drawing.SystemColors.Info
        Me.comboCor.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCor.FormattingEnabled = True
        Me.comboCor.Location = New System.Drawing.Point(186, 45)
        Me.comboCor.Name = "comboCor"
        Me.comboCor.Size = New System.Drawing.Size(518, 30)
        Me.comboCor.TabIndex = 121
        '
        'textoObservacaoNossa
        '
        Me.textoObservacaoNossa.BackColor = System.Drawing.SystemColors.Info
        Me.textoObservacaoNossa.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoObservacaoNossa.Location = New System.Drawing.Point(187, 112)
        Me.textoObservacaoNossa.Name = "textoObservacaoNossa"
        Me.textoObservacaoNossa.Size = New System.Drawing.Size(517, 67)
        Me.textoObservacaoNossa.TabIndex = 120
        Me.textoObservacaoNossa.Text = ""
        '
        'botaoAddProduto
        '
        Me.botaoAddProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddProduto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddProduto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddProduto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddProduto.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddProduto.ForeColor = System.Drawing.Color.Black
        Me.botaoAddProduto.Image = CType(resources.GetObject("botaoAddProduto.Image"), System.Drawing.Image)
        Me.botaoAddProduto.Location = New System.Drawing.Point(380, 185)
        Me.botaoAddProduto.Name = "botaoAddProduto"
        Me.botaoAddProduto.Size = New System.Drawing.Size(324, 35)
        Me.botaoAddProduto.TabIndex = 116
        Me.botaoAddProduto.Text = "Adicionar na Lista"
        Me.botaoAddProduto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddProduto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddProduto.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(187, 77)
        Me.TextBox1.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.TextBox1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(517, 27)
        Me.TextBox1.TabIndex = 115
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'comboProduto
        '
        Me.comboProduto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboProduto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboProduto.BackColor = System.Drawing.SystemColors.Info
        Me.comboProduto.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProduto.FormattingEnabled = True
        Me.comboProduto.Location = New System.Drawing.Point(186, 10)
        Me.comboProduto.Name = "comboProduto"
        Me.comboProduto.Size = New System.Drawing.Size(518, 30)
        Me.comboProduto.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.StatusStrip2)
        Me.Panel3.Controls.Add(Me.StatusStrip1)
        Me.Panel3.Controls.Add(Me.Rodape7)
        Me.Panel3.Controls.Add(Me.Rodape6)
        Me.Panel3.Controls.Add(Me.Rodape5)
        Me.Panel3.Controls.Add(Me.Rodape4)
        Me.Panel3.Controls.Add(Me.Rodape3)
        Me.Panel3.Controls.Add(Me.Rodape2)
        Me.Panel3.Controls.Add(Me.Rodape1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 283)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(750, 47)
        Me.Panel3.TabIndex = 1
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel67, Me.rodapeEnderecoLegivel})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, -151)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(750, 22)
        Me.StatusStrip2.TabIndex = 255
        Me.StatusStrip2.Text = "Data e entrega:"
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel62, Me.rodapeAcordosXML, Me.ToolStripStatusLabel64, Me.rodapeMoedaXML, Me.ToolStripStatusLabel66, Me.rodapeNumeroDeCompras})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, -129)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(750, 22)
        Me.StatusStrip1.TabIndex = 254
        Me.StatusStrip1.Text = "Data e entrega:"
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
        Me.Rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel51, Me.ToolStripStatusLabel52, Me.ToolStripStatusLabel16, Me.rodapeContaFormaPagamento, Me.ToolStripStatusLabel25, Me.rodapeCodigoForma, Me.ToolStripStatusLabel23, Me.rodapeCodigoMotivo, Me.ToolStripStatusLabel27, Me.rodapeMotivo})
        Me.Rodape7.Location = New System.Drawing.Point(0, -107)
        Me.Rodape7.Name = "Rodape7"
        Me.Rodape7.Size = New System.Drawing.Size(750, 22)
        Me.Rodape7.TabIndex = 253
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
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel23.Text = "Id Motivo: "
        '
        'rodapeCodigoMotivo
        '
        Me.rodapeCodigoMotivo.Name = "rodapeCodigoMotivo"
        Me.rodapeCodigoMotivo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel27.Text = "   Motivo: "
        '
        'rodapeMotivo
        '
        Me.rodapeMotivo.Name = "rodapeMotivo"
        Me.rodapeMotivo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeMotivo.Text = "Vazio"
        '
        'Rodape6
        '
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel44, Me.rodapeTelefoneCliente, Me.ToolStripStatusLabel43, Me.rodapeNIFCli, Me.ToolStripStatusLabel11, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel45, Me.rodapeValeIva, Me.ToolStripStatusLabel15, Me.rodapeEstoque, Me.ToolStripStatusLabel63, Me.rodapeEhChefeDeVendas, Me.ToolStripStatusLabel68, Me.rodapeGereStock})
        Me.Rodape6.Location = New System.Drawing.Point(0, -85)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(750, 22)
        Me.Rodape6.TabIndex = 252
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
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel11.Text = "Id Prod: "
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoProduto.ForeColor = System.Drawing.Color.Black
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoProduto.Text = "Vazio"
        '
        'ToolStripStatusLabel45
        '
        Me.ToolStripStatusLabel45.Name = "ToolStripStatusLabel45"
        Me.ToolStripStatusLabel45.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel45.Text = "Vale IVA: "
        '
        'rodapeValeIva
        '
        Me.rodapeValeIva.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValeIva.ForeColor = System.Drawing.Color.Red
        Me.rodapeValeIva.Name = "rodapeValeIva"
        Me.rodapeValeIva.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValeIva.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel15.Text = "Stock:"
        '
        'rodapeEstoque
        '
        Me.rodapeEstoque.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoque.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEstoque.Name = "rodapeEstoque"
        Me.rodapeEstoque.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEstoque.Text = "0"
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
        Me.rodapeGereStock.Size = New System.Drawing.Size(34, 15)
        Me.rodapeGereStock.Text = "Vazio"
        '
        'Rodape5
        '
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel31, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel32, Me.rodapeCreditoActual, Me.ToolStripStatusLabel33, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel34, Me.rodapeData, Me.ToolStripStatusLabel35, Me.rodapeCAE, Me.ToolStripStatusLabel6, Me.rodapeCodigoImposto, Me.ToolStripStatusLabel30, Me.rodapeNomeImposto, Me.ToolStripStatusLabel69, Me.rodapeDataUltmoDocumento})
        Me.Rodape5.Location = New System.Drawing.Point(0, -63)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Size = New System.Drawing.Size(750, 22)
        Me.Rodape5.TabIndex = 251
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
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel6.Text = "IdImposto:"
        '
        'rodapeCodigoImposto
        '
        Me.rodapeCodigoImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoImposto.Name = "rodapeCodigoImposto"
        Me.rodapeCodigoImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel30
        '
        Me.ToolStripStatusLabel30.Name = "ToolStripStatusLabel30"
        Me.ToolStripStatusLabel30.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLabel30.Text = "  Nome Imposto: "
        '
        'rodapeNomeImposto
        '
        Me.rodapeNomeImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeNomeImposto.Name = "rodapeNomeImposto"
        Me.rodapeNomeImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNomeImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel69
        '
        Me.ToolStripStatusLabel69.Name = "ToolStripStatusLabel69"
        Me.ToolStripStatusLabel69.Size = New System.Drawing.Size(71, 15)
        Me.ToolStripStatusLabel69.Text = "Data Inicial: "
        '
        'rodapeDataUltmoDocumento
        '
        Me.rodapeDataUltmoDocumento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataUltmoDocumento.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataUltmoDocumento.Name = "rodapeDataUltmoDocumento"
        Me.rodapeDataUltmoDocumento.Size = New System.Drawing.Size(36, 15)
        Me.rodapeDataUltmoDocumento.Text = "Vazio"
        '
        'Rodape4
        '
        Me.Rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel61, Me.rodapeUsername2, Me.ToolStripStatusLabel9, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel8, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel13, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel3, Me.rodapeApelido, Me.ToolStripStatusLabel26, Me.rodapeNumeroPrestacoes, Me.ToolStripStatusLabel28, Me.rodapePrazo, Me.ToolStripStatusLabel49, Me.rodapeTempodeGarantia, Me.ToolStripStatusLabel57, Me.rodapeCodigoCategoriaImposto})
        Me.Rodape4.Location = New System.Drawing.Point(0, -41)
        Me.Rodape4.Name = "Rodape4"
        Me.Rodape4.Size = New System.Drawing.Size(750, 22)
        Me.Rodape4.TabIndex = 250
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
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(58, 17)
        Me.ToolStripStatusLabel8.Text = "Id Venda: "
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFactura.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel13.Text = "  Id Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel3.Text = "Apelido do cli: "
        '
        'rodapeApelido
        '
        Me.rodapeApelido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelido.ForeColor = System.Drawing.Color.Green
        Me.rodapeApelido.Name = "rodapeApelido"
        Me.rodapeApelido.Size = New System.Drawing.Size(36, 17)
        Me.rodapeApelido.Text = "Vazio"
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
        'ToolStripStatusLabel49
        '
        Me.ToolStripStatusLabel49.Name = "ToolStripStatusLabel49"
        Me.ToolStripStatusLabel49.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel49.Text = "Garantia: "
        '
        'rodapeTempodeGarantia
        '
        Me.rodapeTempodeGarantia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTempodeGarantia.ForeColor = System.Drawing.Color.Red
        Me.rodapeTempodeGarantia.Name = "rodapeTempodeGarantia"
        Me.rodapeTempodeGarantia.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTempodeGarantia.Text = "Vazio"
        '
        'ToolStripStatusLabel57
        '
        Me.ToolStripStatusLabel57.Name = "ToolStripStatusLabel57"
        Me.ToolStripStatusLabel57.Size = New System.Drawing.Size(56, 15)
        Me.ToolStripStatusLabel57.Text = "IdCtImp: "
        '
        'rodapeCodigoCategoriaImposto
        '
        Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
        Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(36, 15)
        Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
        '
        'Rodape3
        '
        Me.Rodape3.BackColor = System.Drawing.Color.Bisque
        Me.Rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.rodapePrecoSemDescontoSemImposto, Me.ToolStripStatusLabel41, Me.rodapeDescontodeUmProduto, Me.ToolStripStatusLabel40, Me.rodapeTaxaDesconto, Me.ToolStripStatusLabel54, Me.rodapePrecoComDescontoSemIVA, Me.ToolStripStatusLabel29, Me.rodapeTaxaDoIVA, Me.ToolStripStatusLabel7, Me.rodapeIVA, Me.ToolStripStatusLabel12, Me.rodapePrecoComDescontoComIVA, Me.ToolStripStatusLabel39, Me.rodapeUnidade, Me.ToolStripStatusLabel55, Me.rodapeCodigoMoeda, Me.ToolStripStatusLabel56, Me.rodapeTaxaCambio})
        Me.Rodape3.Location = New System.Drawing.Point(0, -19)
        Me.Rodape3.Name = "Rodape3"
        Me.Rodape3.Size = New System.Drawing.Size(750, 22)
        Me.Rodape3.TabIndex = 249
        Me.Rodape3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel5.Text = "P. Bruto: "
        '
        'rodapePrecoSemDescontoSemImposto
        '
        Me.rodapePrecoSemDescontoSemImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoSemDescontoSemImposto.ForeColor = System.Drawing.Color.Black
        Me.rodapePrecoSemDescontoSemImposto.Name = "rodapePrecoSemDescontoSemImposto"
        Me.rodapePrecoSemDescontoSemImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoSemDescontoSemImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel41
        '
        Me.ToolStripStatusLabel41.Name = "ToolStripStatusLabel41"
        Me.ToolStripStatusLabel41.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel41.Text = "Desc: "
        '
        'rodapeDescontodeUmProduto
        '
        Me.rodapeDescontodeUmProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontodeUmProduto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontodeUmProduto.Name = "rodapeDescontodeUmProduto"
        Me.rodapeDescontodeUmProduto.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDescontodeUmProduto.Text = "0"
        '
        'ToolStripStatusLabel40
        '
        Me.ToolStripStatusLabel40.Name = "ToolStripStatusLabel40"
        Me.ToolStripStatusLabel40.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel40.Text = "TaxaDesc: "
        '
        'rodapeTaxaDesconto
        '
        Me.rodapeTaxaDesconto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaDesconto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTaxaDesconto.Name = "rodapeTaxaDesconto"
        Me.rodapeTaxaDesconto.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTaxaDesconto.Text = "0"
        '
        'ToolStripStatusLabel54
        '
        Me.ToolStripStatusLabel54.Name = "ToolStripStatusLabel54"
        Me.ToolStripStatusLabel54.Size = New System.Drawing.Size(89, 17)
        Me.ToolStripStatusLabel54.Text = "P. C/Desconto: "
        '
        'rodapePrecoComDescontoSemIVA
        '
        Me.rodapePrecoComDescontoSemIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoSemIVA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapePrecoComDescontoSemIVA.Name = "rodapePrecoComDescontoSemIVA"
        Me.rodapePrecoComDescontoSemIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrecoComDescontoSemIVA.Text = "0"
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel29.Text = "Taxa: "
        '
        'rodapeTaxaDoIVA
        '
        Me.rodapeTaxaDoIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaDoIVA.ForeColor = System.Drawing.Color.Green
        Me.rodapeTaxaDoIVA.Name = "rodapeTaxaDoIVA"
        Me.rodapeTaxaDoIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTaxaDoIVA.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel7.Text = "IVA: "
        '
        'rodapeIVA
        '
        Me.rodapeIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIVA.ForeColor = System.Drawing.Color.Red
        Me.rodapeIVA.Name = "rodapeIVA"
        Me.rodapeIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapeIVA.Text = "0"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel12.Text = "P. c/ IVA:"
        '
        'rodapePrecoComDescontoComIVA
        '
        Me.rodapePrecoComDescontoComIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoComIVA.ForeColor = System.Drawing.Color.MediumBlue
        Me.rodapePrecoComDescontoComIVA.Name = "rodapePrecoComDescontoComIVA"
        Me.rodapePrecoComDescontoComIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrecoComDescontoComIVA.Text = "0"
        '
        'ToolStripStatusLabel39
        '
        Me.ToolStripStatusLabel39.Name = "ToolStripStatusLabel39"
        Me.ToolStripStatusLabel39.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel39.Text = "Unidade: "
        '
        'rodapeUnidade
        '
        Me.rodapeUnidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUnidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeUnidade.Name = "rodapeUnidade"
        Me.rodapeUnidade.Size = New System.Drawing.Size(23, 17)
        Me.rodapeUnidade.Text = "Un"
        '
        'ToolStripStatusLabel55
        '
        Me.ToolStripStatusLabel55.Name = "ToolStripStatusLabel55"
        Me.ToolStripStatusLabel55.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel55.Text = "xxxxxxxx IdMoeda: "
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
        Me.ToolStripStatusLabel56.Size = New System.Drawing.Size(81, 15)
        Me.ToolStripStatusLabel56.Text = "TaxaCâmbio:: "
        '
        'rodapeTaxaCambio
        '
        Me.rodapeTaxaCambio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaCambio.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxaCambio.Name = "rodapeTaxaCambio"
        Me.rodapeTaxaCambio.Size = New System.Drawing.Size(13, 13)
        Me.rodapeTaxaCambio.Text = "0"
        '
        'Rodape2
        '
        Me.Rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel18, Me.rodapeValorCaixa, Me.ToolStripStatusLabel19, Me.rodapeValorBanco, Me.ToolStripStatusLabel20, Me.rodapeValorPrazo, Me.ToolStripStatusLabel24, Me.rodapeValorEntregue, Me.ToolStripStatusLabel17, Me.rodapeValorTroco, Me.ToolStripStatusLabel37, Me.rodapeCodigoDaVendaAberta, Me.ToolStripStatusLabel42, Me.rodapeEhVendaPadrao})
        Me.Rodape2.Location = New System.Drawing.Point(0, 3)
        Me.Rodape2.Name = "Rodape2"
        Me.Rodape2.Size = New System.Drawing.Size(750, 22)
        Me.Rodape2.TabIndex = 248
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
        Me.rodapeCodigoDaVendaAberta.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoDaVendaAberta.Text = "Vazio"
        '
        'ToolStripStatusLabel42
        '
        Me.ToolStripStatusLabel42.Name = "ToolStripStatusLabel42"
        Me.ToolStripStatusLabel42.Size = New System.Drawing.Size(79, 17)
        Me.ToolStripStatusLabel42.Text = "VendaPadrao:"
        '
        'rodapeEhVendaPadrao
        '
        Me.rodapeEhVendaPadrao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhVendaPadrao.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEhVendaPadrao.Name = "rodapeEhVendaPadrao"
        Me.rodapeEhVendaPadrao.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEhVendaPadrao.Text = "False"
        '
        'Rodape1
        '
        Me.Rodape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rodape1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel53, Me.ToolStripStatusLabel21, Me.rodapeTotalDeItens, Me.ToolStripStatusLabel2, Me.rodapeTotalGeralCMV, Me.ToolStripStatusLabel47, Me.rodapeTotalGeralSemDesconto, Me.ToolStripStatusLabel36, Me.rodapeTotalGeralDescontoComercial, Me.ToolStripStatusLabel58, Me.rodapeTotalGeralDebitoOuCredito, Me.ToolStripStatusLabel1, Me.rodapeTotalGeralTributavel, Me.ToolStripStatusLabel10, Me.rodapeTotalGeralIva, Me.ToolStripStatusLabel48, Me.rodapeTotalGeralComImposto, Me.ToolStripStatusLabel50, Me.rodapeTotalGeralDescontoFinanceiro, Me.ToolStripStatusLabel59, Me.rodapeTotalGeralComDescontoFinanceiro, Me.ToolStripStatusLabel60, Me.rodapeValorAdiantado, Me.ToolStripStatusLabel22, Me.rodapeTotalGeralaPagar, Me.ToolStripStatusLabel65, Me.rodapeTotalGeralaPagarUSD})
        Me.Rodape1.Location = New System.Drawing.Point(0, 25)
        Me.Rodape1.Name = "Rodape1"
        Me.Rodape1.Size = New System.Drawing.Size(750, 22)
        Me.Rodape1.TabIndex = 247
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
        Me.ToolStripStatusLabel65.Size = New System.Drawing.Size(57, 12)
        Me.ToolStripStatusLabel65.Text = "À pagar UDS:"
        '
        'rodapeTotalGeralaPagarUSD
        '
        Me.rodapeTotalGeralaPagarUSD.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagarUSD.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagarUSD.Name = "rodapeTotalGeralaPagarUSD"
        Me.rodapeTotalGeralaPagarUSD.Size = New System.Drawing.Size(10, 12)
        Me.rodapeTotalGeralaPagarUSD.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(750, 31)
        Me.Panel2.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(750, 31)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "ADICIONANDO NOVO SERVIÇO"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(186, 185)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(143, 35)
        Me.Button1.TabIndex = 256
        Me.Button1.Text = "Cancelar"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'botaoCores
        '
        Me.botaoCores.AutoSize = True
        Me.botaoCores.Location = New System.Drawing.Point(710, 55)
        Me.botaoCores.Name = "botaoCores"
        Me.botaoCores.Size = New System.Drawing.Size(29, 13)
        Me.botaoCores.TabIndex = 257
        Me.botaoCores.TabStop = True
        Me.botaoCores.Text = "Mais"
        '
        'FrmAddServicoEncoLava
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 330)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmAddServicoEncoLava"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Lavandaria"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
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
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
