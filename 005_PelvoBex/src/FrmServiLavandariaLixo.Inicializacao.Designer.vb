Partial Class FrmServiLavandariaLixo
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é requerido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmServiLavandariaLixo))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.menuOperacaoProduto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExcluirEsteProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorDireita = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoDataEnvioDaMercadoria = New System.Windows.Forms.DateTimePicker()
        Me.selectorEntregaAoDomicilio = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.botaoConfirmarSo = New System.Windows.Forms.Button()
        Me.botaoAnular = New System.Windows.Forms.Button()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.legendaValidaPagamento = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.TabelaPagamentos2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.ValidacaoValorCaixa = New System.Windows.Forms.Label()
        Me.textoValorCaixa = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comboMoeda = New System.Windows.Forms.ComboBox()
        Me.ComboFormaDePagamento = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorDodosServicos = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel67 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEnderecoLegivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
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
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel45 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValeIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoque = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.ToolStripStatusLabel54 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTempodeGarantia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel57 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel55 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoSemDescontoSemImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel56 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontodeUmProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel58 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoSemIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel59 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaDoIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel60 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel61 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoComIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel63 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel65 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMoeda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel66 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaCambio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip4 = New System.Windows.Forms.StatusStrip()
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
        Me.ToolStripStatusLabel80 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralaPagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel81 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralaPagarUSD = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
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
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoUnitarioBruto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoUnitario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoUnitarioLiquido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIvaUnitario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoUnitarioComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMaDeObraTotalComIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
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
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rodapeMoradaDoClienteXML = New System.Windows.Forms.Label()
        Me.rodapeFormasDePagamento = New System.Windows.Forms.Label()
        Me.rodapeEnderecoDeDescargaXML = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.legendaTotalMaoDeObra = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.textoDescontoUnitario = New System.Windows.Forms.TextBox()
        Me.textoPrecoLiquido = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoPreco = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoQuantidade = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.botaoAddProduto = New System.Windows.Forms.Button()
        Me.comboProduto = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.contentorDadosPessoais = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.textoApelido = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.botaoAddCliente = New System.Windows.Forms.PictureBox()
        Me.comboTipoServico = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comboCliente = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.menuOperacaoProduto.SuspendLayout()
        Me.contentorDireita.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.TabelaPagamentos2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorDodosServicos.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        Me.Rodape7.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        Me.Rodape4.SuspendLayout()
        Me.Rodape3.SuspendLayout()
        Me.StatusStrip4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.Rodape.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.contentorDadosPessoais.SuspendLayout()
        CType(Me.botaoAddCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'menuOperacaoProduto
        '
        Me.menuOperacaoProduto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuOperacaoProduto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcluirEsteProdutoToolStripMenuItem})
        Me.menuOperacaoProduto.Name = "menuOperacaoProduto"
        Me.menuOperacaoProduto.Size = New System.Drawing.Size(234, 30)
        '
        'ExcluirEsteProdutoToolStripMenuItem
        '
        Me.ExcluirEsteProdutoToolStripMenuItem.Name = "ExcluirEsteProdutoToolStripMenuItem"
        Me.ExcluirEsteProdutoToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.ExcluirEsteProdutoToolStripMenuItem.Text = "Excluir este produto"
        '
        'contentorDireita
        '
        Me.contentorDireita.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.contentorDireita.Controls.Add(Me.Label10)
        Me.contentorDireita.Controls.Add(Me.textoDataEnvioDaMercadoria)
        Me.contentorDireita.Controls.Add(Me.selectorEntregaAoDomicilio)
        Me.contentorDireita.Controls.Add(Me.Panel16)
        Me.contentorDireita.Controls.Add(Me.Panel14)
        Me.contentorDireita.Controls.Add(Me.Panel13)
        Me.contentorDireita.Controls.Add(Me.Panel12)
        Me.contentorDireita.Controls.Add(Me.Panel11)
        Me.contentorDireita.Controls.Add(Me.Panel10)
        Me.contentorDireita.Controls.Add(Me.Panel9)
        Me.contentorDireita.Controls.Add(Me.Panel1)
        Me.contentorDireita.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorDireita.Location = New System.Drawing.Point(994, 0)
        Me.contentorDireita.Name = "contentorDireita"
        Me.contentorDireita.Size = New System.Drawing.Size(368, 741)
        Me.contentorDireita.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(233, 601)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 23)
        Me.Label10.TabIndex = 259
        Me.Label10.Text = "Data de entrega:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoDataEnvioDaMercadoria
        '
        Me.textoDataEnvioDaMercadoria.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataEnvioDaMercadoria.Location = New System.Drawing.Point(236, 627)
        Me.textoDataEnvioDaMercadoria.Name = "textoDataEnvioDaMercadoria"
        Me.textoDataEnvioDaMercadoria.Size = New System.Drawing.Size(120, 23)
        Me.textoDataEnvioDaMercadoria.TabIndex = 260
        '
        'selectorEntregaAoDomicilio
        '
        Me.selectorEntregaAoDomicilio.AutoSize = True
        Me.selectorEntregaAoDomicilio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorEntregaAoDomicilio.Location = New System.Drawing.Point(65, 627)
        Me.selectorEntregaAoDomicilio.Name = "selectorEntregaAoDomicilio"
        Me.selectorEntregaAoDomicilio.Size = New System.Drawing.Size(91, 20)
        Me.selectorEntregaAoDomicilio.TabIndex = 258
        Me.selectorEntregaAoDomicilio.Text = "Ao domicílio"
        Me.selectorEntregaAoDomicilio.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.botaoConfirmarSo)
        Me.Panel16.Controls.Add(Me.botaoAnular)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(0, 672)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(368, 69)
        Me.Panel16.TabIndex = 8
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
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(196, 16)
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
        Me.botaoAnular.Location = New System.Drawing.Point(45, 16)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(111, 36)
        Me.botaoAnular.TabIndex = 116
        Me.botaoAnular.Text = "Cancelar"
        Me.botaoAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAnular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAnular.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 527)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(368, 56)
        Me.Panel14.TabIndex = 6
        '
        'Panel13
        '
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 471)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(368, 56)
        Me.Panel13.TabIndex = 5
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.legendaValidaPagamento)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 415)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(368, 56)
        Me.Panel12.TabIndex = 4
        '
        'legendaValidaPagamento
        '
        Me.legendaValidaPagamento.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaPagamento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaValidaPagamento.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaPagamento.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaPagamento.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidaPagamento.Name = "legendaValidaPagamento"
        Me.legendaValidaPagamento.Size = New System.Drawing.Size(368, 56)
        Me.legendaValidaPagamento.TabIndex = 7
        Me.legendaValidaPagamento.Text = "O Valor não está correcto. Por favor informe o valor correcto"
        Me.legendaValidaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidaPagamento.Visible = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.TabelaPagamentos2)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 309)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(368, 106)
        Me.Panel11.TabIndex = 3
        '
        'TabelaPagamentos2
        '
        Me.TabelaPagamentos2.AllowUserToAddRows = False
        Me.TabelaPagamentos2.AllowUserToDeleteRows = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabelaPagamentos2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.TabelaPagamentos2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.TabelaPagamentos2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabelaPagamentos2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.TabelaPagamentos2.ColumnHeadersHeight = 16
        Me.TabelaPagamentos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TabelaPagamentos2.DefaultCellStyle = DataGridViewCellStyle17
        Me.TabelaPagamentos2.DoubleBuffered = True
        Me.TabelaPagamentos2.EnableHeadersVisualStyles = False
        Me.TabelaPagamentos2.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.TabelaPagamentos2.HeaderForeColor = System.Drawing.Color.White
        Me.TabelaPagamentos2.Location = New System.Drawing.Point(8, 8)
        Me.TabelaPagamentos2.Name = "TabelaPagamentos2"
        Me.TabelaPagamentos2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.TabelaPagamentos2.RowHeadersVisible = False
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabelaPagamentos2.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.TabelaPagamentos2.RowTemplate.Height = 24
        Me.TabelaPagamentos2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.TabelaPagamentos2.Size = New System.Drawing.Size(338, 74)
        Me.TabelaPagamentos2.TabIndex = 114
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle16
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.HeaderText = "CONTA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.ValidacaoValorCaixa)
        Me.Panel10.Controls.Add(Me.textoValorCaixa)
        Me.Panel10.Controls.Add(Me.Label17)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 168)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(368, 141)
        Me.Panel10.TabIndex = 2
        '
        'ValidacaoValorCaixa
        '
        Me.ValidacaoValorCaixa.BackColor = System.Drawing.Color.Transparent
        Me.ValidacaoValorCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.ValidacaoValorCaixa.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidacaoValorCaixa.ForeColor = System.Drawing.Color.Red
        Me.ValidacaoValorCaixa.Location = New System.Drawing.Point(0, 56)
        Me.ValidacaoValorCaixa.Name = "ValidacaoValorCaixa"
        Me.ValidacaoValorCaixa.Size = New System.Drawing.Size(368, 14)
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
        Me.textoValorCaixa.Size = New System.Drawing.Size(368, 33)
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
        Me.Label17.Size = New System.Drawing.Size(368, 23)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Valor entregue: "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.comboMoeda)
        Me.Panel9.Controls.Add(Me.ComboFormaDePagamento)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 56)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(368, 112)
        Me.Panel9.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(262, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 21)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Moeda:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboMoeda
        '
        Me.comboMoeda.BackColor = System.Drawing.SystemColors.Info
        Me.comboMoeda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMoeda.FormattingEnabled = True
        Me.comboMoeda.Location = New System.Drawing.Point(262, 54)
        Me.comboMoeda.Name = "comboMoeda"
        Me.comboMoeda.Size = New System.Drawing.Size(86, 28)
        Me.comboMoeda.TabIndex = 14
        '
        'ComboFormaDePagamento
        '
        Me.ComboFormaDePagamento.BackColor = System.Drawing.SystemColors.Info
        Me.ComboFormaDePagamento.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboFormaDePagamento.FormattingEnabled = True
        Me.ComboFormaDePagamento.Location = New System.Drawing.Point(22, 54)
        Me.ComboFormaDePagamento.Name = "ComboFormaDePagamento"
        Me.ComboFormaDePagamento.Size = New System.Drawing.Size(231, 28)
        Me.ComboFormaDePagamento.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(20, 36)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(233, 15)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "MODALIDADES DE PAGAMENTO"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(368, 56)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(994, 741)
        Me.Panel2.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorDodosServicos)
        Me.Panel3.Controls.Add(Me.contentorDadosPessoais)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(994, 741)
        Me.Panel3.TabIndex = 1
        '
        'contentorDodosServicos
        '
        Me.contentorDodosServicos.Controls.Add(Me.Panel4)
        Me.contentorDodosServicos.Controls.Add(Me.Panel7)
        Me.contentorDodosServicos.Controls.Add(Me.Panel8)
        Me.contentorDodosServicos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDodosServicos.Location = New System.Drawing.Point(0, 121)
        Me.contentorDodosServicos.Name = "contentorDodosServicos"
        Me.contentorDodosServicos.Size = New System.Drawing.Size(994, 620)
        Me.contentorDodosServicos.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 219)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(994, 376)
        Me.Panel4.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.StatusStrip2)
        Me.Panel6.Controls.Add(Me.StatusStrip3)
        Me.Panel6.Controls.Add(Me.Rodape7)
        Me.Panel6.Controls.Add(Me.Rodape6)
        Me.Panel6.Controls.Add(Me.Rodape5)
        Me.Panel6.Controls.Add(Me.Rodape4)
        Me.Panel6.Controls.Add(Me.Rodape3)
        Me.Panel6.Controls.Add(Me.StatusStrip4)
        Me.Panel6.Controls.Add(Me.StatusStrip1)
        Me.Panel6.Controls.Add(Me.rodape1)
        Me.Panel6.Controls.Add(Me.rodape2)
        Me.Panel6.Controls.Add(Me.Rodape)
        Me.Panel6.Controls.Add(Me.tabelaProdutos)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(183, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(811, 376)
        Me.Panel6.TabIndex = 2
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel67, Me.rodapeEnderecoLegivel})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 112)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(811, 22)
        Me.StatusStrip2.TabIndex = 254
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
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel62, Me.rodapeAcordosXML, Me.ToolStripStatusLabel64, Me.rodapeMoedaXML})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 134)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(811, 22)
        Me.StatusStrip3.TabIndex = 253
        Me.StatusStrip3.Text = "Data e entrega:"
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
        Me.rodapeMoedaXML.Size = New System.Drawing.Size(27, 17)
        Me.rodapeMoedaXML.Text = "Vazio"
        '
        'Rodape7
        '
        Me.Rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel51, Me.ToolStripStatusLabel52, Me.ToolStripStatusLabel23, Me.rodapeContaFormaPagamento, Me.ToolStripStatusLabel25, Me.rodapeCodigoForma, Me.ToolStripStatusLabel26, Me.rodapeCodigoMotivo, Me.ToolStripStatusLabel27, Me.rodapeMotivo})
        Me.Rodape7.Location = New System.Drawing.Point(0, 156)
        Me.Rodape7.Name = "Rodape7"
        Me.Rodape7.Size = New System.Drawing.Size(811, 22)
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
        Me.ToolStripStatusLabel52.Size = New System.Drawing.Size(35, 17)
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
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel26.Text = "Id Motivo: "
        '
        'rodapeCodigoMotivo
        '
        Me.rodapeCodigoMotivo.Name = "rodapeCodigoMotivo"
        Me.rodapeCodigoMotivo.Size = New System.Drawing.Size(35, 17)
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
        Me.rodapeMotivo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeMotivo.Text = "Vazio"
        '
        'Rodape6
        '
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel44, Me.rodapeTelefoneCliente, Me.ToolStripStatusLabel43, Me.rodapeNIFCli, Me.ToolStripStatusLabel28, Me.textoCodigoProduto, Me.ToolStripStatusLabel45, Me.rodapeValeIva, Me.ToolStripStatusLabel29, Me.rodapeEstoque})
        Me.Rodape6.Location = New System.Drawing.Point(0, 178)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(811, 22)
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
        'ToolStripStatusLabel45
        '
        Me.ToolStripStatusLabel45.Name = "ToolStripStatusLabel45"
        Me.ToolStripStatusLabel45.Size = New System.Drawing.Size(56, 17)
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
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel29.Text = "Stock:"
        '
        'rodapeEstoque
        '
        Me.rodapeEstoque.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoque.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEstoque.Name = "rodapeEstoque"
        Me.rodapeEstoque.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEstoque.Text = "0"
        '
        'Rodape5
        '
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel31, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel32, Me.rodapeCreditoActual, Me.ToolStripStatusLabel33, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel34, Me.rodapeData, Me.ToolStripStatusLabel35, Me.rodapeCAE, Me.ToolStripStatusLabel30, Me.rodapeCodigoImposto, Me.ToolStripStatusLabel36, Me.rodapeNomeImposto})
        Me.Rodape5.Location = New System.Drawing.Point(0, 200)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Size = New System.Drawing.Size(811, 22)
        Me.Rodape5.TabIndex = 250
        Me.Rodape5.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel31
        '
        Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
        Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(75, 17)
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
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(155, 17)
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
        Me.rodapeData.Size = New System.Drawing.Size(35, 17)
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
        Me.ToolStripStatusLabel30.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel30.Text = "IdImposto:"
        '
        'rodapeCodigoImposto
        '
        Me.rodapeCodigoImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoImposto.Name = "rodapeCodigoImposto"
        Me.rodapeCodigoImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel36
        '
        Me.ToolStripStatusLabel36.Name = "ToolStripStatusLabel36"
        Me.ToolStripStatusLabel36.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLabel36.Text = "  Nome Imposto: "
        '
        'rodapeNomeImposto
        '
        Me.rodapeNomeImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeNomeImposto.Name = "rodapeNomeImposto"
        Me.rodapeNomeImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNomeImposto.Text = "Vazio"
        '
        'Rodape4
        '
        Me.Rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel39, Me.ToolStripStatusLabel40, Me.ToolStripStatusLabel47, Me.ToolStripStatusLabel48, Me.ToolStripStatusLabel49, Me.rodapeApelido, Me.ToolStripStatusLabel50, Me.rodapeNumeroPrestacoes, Me.ToolStripStatusLabel53, Me.rodapePrazo, Me.ToolStripStatusLabel54, Me.rodapeTempodeGarantia, Me.ToolStripStatusLabel57, Me.rodapeCodigoCategoriaImposto})
        Me.Rodape4.Location = New System.Drawing.Point(0, 222)
        Me.Rodape4.Name = "Rodape4"
        Me.Rodape4.Size = New System.Drawing.Size(811, 22)
        Me.Rodape4.TabIndex = 249
        Me.Rodape4.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel39
        '
        Me.ToolStripStatusLabel39.Name = "ToolStripStatusLabel39"
        Me.ToolStripStatusLabel39.Size = New System.Drawing.Size(45, 17)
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
        'ToolStripStatusLabel54
        '
        Me.ToolStripStatusLabel54.Name = "ToolStripStatusLabel54"
        Me.ToolStripStatusLabel54.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel54.Text = "Garantia: "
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
        Me.ToolStripStatusLabel57.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel57.Text = "IdCtImp: "
        '
        'rodapeCodigoCategoriaImposto
        '
        Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
        Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
        '
        'Rodape3
        '
        Me.Rodape3.BackColor = System.Drawing.Color.Bisque
        Me.Rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel55, Me.rodapePrecoSemDescontoSemImposto, Me.ToolStripStatusLabel56, Me.rodapeDescontodeUmProduto, Me.ToolStripStatusLabel58, Me.rodapePrecoComDescontoSemIVA, Me.ToolStripStatusLabel59, Me.rodapeTaxaDoIVA, Me.ToolStripStatusLabel60, Me.rodapeIVA, Me.ToolStripStatusLabel61, Me.rodapePrecoComDescontoComIVA, Me.ToolStripStatusLabel63, Me.rodapeUnidade, Me.ToolStripStatusLabel65, Me.rodapeCodigoMoeda, Me.ToolStripStatusLabel66, Me.rodapeTaxaCambio})
        Me.Rodape3.Location = New System.Drawing.Point(0, 244)
        Me.Rodape3.Name = "Rodape3"
        Me.Rodape3.Size = New System.Drawing.Size(811, 22)
        Me.Rodape3.TabIndex = 248
        Me.Rodape3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel55
        '
        Me.ToolStripStatusLabel55.Name = "ToolStripStatusLabel55"
        Me.ToolStripStatusLabel55.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel55.Text = "P. Bruto: "
        '
        'rodapePrecoSemDescontoSemImposto
        '
        Me.rodapePrecoSemDescontoSemImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoSemDescontoSemImposto.ForeColor = System.Drawing.Color.Black
        Me.rodapePrecoSemDescontoSemImposto.Name = "rodapePrecoSemDescontoSemImposto"
        Me.rodapePrecoSemDescontoSemImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoSemDescontoSemImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel56
        '
        Me.ToolStripStatusLabel56.Name = "ToolStripStatusLabel56"
        Me.ToolStripStatusLabel56.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel56.Text = "Desc: "
        '
        'rodapeDescontodeUmProduto
        '
        Me.rodapeDescontodeUmProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontodeUmProduto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontodeUmProduto.Name = "rodapeDescontodeUmProduto"
        Me.rodapeDescontodeUmProduto.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDescontodeUmProduto.Text = "0"
        '
        'ToolStripStatusLabel58
        '
        Me.ToolStripStatusLabel58.Name = "ToolStripStatusLabel58"
        Me.ToolStripStatusLabel58.Size = New System.Drawing.Size(89, 17)
        Me.ToolStripStatusLabel58.Text = "P. C/Desconto: "
        '
        'rodapePrecoComDescontoSemIVA
        '
        Me.rodapePrecoComDescontoSemIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoSemIVA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapePrecoComDescontoSemIVA.Name = "rodapePrecoComDescontoSemIVA"
        Me.rodapePrecoComDescontoSemIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrecoComDescontoSemIVA.Text = "0"
        '
        'ToolStripStatusLabel59
        '
        Me.ToolStripStatusLabel59.Name = "ToolStripStatusLabel59"
        Me.ToolStripStatusLabel59.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel59.Text = "Taxa: "
        '
        'rodapeTaxaDoIVA
        '
        Me.rodapeTaxaDoIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaDoIVA.ForeColor = System.Drawing.Color.Green
        Me.rodapeTaxaDoIVA.Name = "rodapeTaxaDoIVA"
        Me.rodapeTaxaDoIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTaxaDoIVA.Text = "0"
        '
        'ToolStripStatusLabel60
        '
        Me.ToolStripStatusLabel60.Name = "ToolStripStatusLabel60"
        Me.ToolStripStatusLabel60.Size = New System.Drawing.Size(31, 17)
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
        'ToolStripStatusLabel61
        '
        Me.ToolStripStatusLabel61.Name = "ToolStripStatusLabel61"
        Me.ToolStripStatusLabel61.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel61.Text = "P. c/ IVA:"
        '
        'rodapePrecoComDescontoComIVA
        '
        Me.rodapePrecoComDescontoComIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoComIVA.ForeColor = System.Drawing.Color.MediumBlue
        Me.rodapePrecoComDescontoComIVA.Name = "rodapePrecoComDescontoComIVA"
        Me.rodapePrecoComDescontoComIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrecoComDescontoComIVA.Text = "0"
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
        Me.ToolStripStatusLabel65.Size = New System.Drawing.Size(103, 17)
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
        Me.ToolStripStatusLabel66.Size = New System.Drawing.Size(82, 17)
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
        'StatusStrip4
        '
        Me.StatusStrip4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusStrip4.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel68, Me.ToolStripStatusLabel69, Me.rodapeTotalDeItens, Me.ToolStripStatusLabel70, Me.rodapeTotalGeralCMV, Me.ToolStripStatusLabel71, Me.rodapeTotalGeralSemDesconto, Me.ToolStripStatusLabel72, Me.rodapeTotalGeralDescontoComercial, Me.ToolStripStatusLabel73, Me.rodapeTotalGeralDebitoOuCredito, Me.ToolStripStatusLabel74, Me.rodapeTotalGeralTributavel, Me.ToolStripStatusLabel75, Me.rodapeTotalGeralIva, Me.ToolStripStatusLabel76, Me.rodapeTotalGeralComImposto, Me.ToolStripStatusLabel77, Me.rodapeTotalGeralDescontoFinanceiro, Me.ToolStripStatusLabel78, Me.rodapeTotalGeralComDescontoFinanceiro, Me.ToolStripStatusLabel79, Me.rodapeValorAdiantado, Me.ToolStripStatusLabel80, Me.rodapeTotalGeralaPagar, Me.ToolStripStatusLabel81, Me.rodapeTotalGeralaPagarUSD})
        Me.StatusStrip4.Location = New System.Drawing.Point(0, 266)
        Me.StatusStrip4.Name = "StatusStrip4"
        Me.StatusStrip4.Size = New System.Drawing.Size(811, 22)
        Me.StatusStrip4.TabIndex = 247
        Me.StatusStrip4.Text = "StatusStrip1"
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
        Me.ToolStripStatusLabel75.Size = New System.Drawing.Size(21, 17)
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
        Me.ToolStripStatusLabel76.Size = New System.Drawing.Size(43, 17)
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
        Me.ToolStripStatusLabel78.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel78.Text = "P.T + IVA-Desc. Fin:"
        '
        'rodapeTotalGeralComDescontoFinanceiro
        '
        Me.rodapeTotalGeralComDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralComDescontoFinanceiro.Name = "rodapeTotalGeralComDescontoFinanceiro"
        Me.rodapeTotalGeralComDescontoFinanceiro.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralComDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel79
        '
        Me.ToolStripStatusLabel79.Name = "ToolStripStatusLabel79"
        Me.ToolStripStatusLabel79.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel79.Text = "Dianteira:"
        '
        'rodapeValorAdiantado
        '
        Me.rodapeValorAdiantado.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorAdiantado.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorAdiantado.Name = "rodapeValorAdiantado"
        Me.rodapeValorAdiantado.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorAdiantado.Text = "0"
        '
        'ToolStripStatusLabel80
        '
        Me.ToolStripStatusLabel80.Name = "ToolStripStatusLabel80"
        Me.ToolStripStatusLabel80.Size = New System.Drawing.Size(38, 17)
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
        'ToolStripStatusLabel81
        '
        Me.ToolStripStatusLabel81.Name = "ToolStripStatusLabel81"
        Me.ToolStripStatusLabel81.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel81.Text = "À pagar UDS:"
        '
        'rodapeTotalGeralaPagarUSD
        '
        Me.rodapeTotalGeralaPagarUSD.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagarUSD.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagarUSD.Name = "rodapeTotalGeralaPagarUSD"
        Me.rodapeTotalGeralaPagarUSD.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralaPagarUSD.Text = "0"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.rodapeValorCaixa, Me.ToolStripStatusLabel8, Me.rodapeValorBanco, Me.ToolStripStatusLabel9, Me.rodapeValorPrazo, Me.ToolStripStatusLabel24, Me.rodapeValorEntregue, Me.ToolStripStatusLabel10, Me.rodapeValorTroco, Me.ToolStripStatusLabel11, Me.rodapeEstoqueMinimo, Me.ToolStripStatusLabel22, Me.rodapeEstoqueDisponivel, Me.ToolStripStatusLabel37, Me.rodapeCodigoDaVendaAberta, Me.ToolStripStatusLabel42, Me.rodapeEhVendaPadrao})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 288)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(811, 22)
        Me.StatusStrip1.TabIndex = 242
        Me.StatusStrip1.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(51, 17)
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
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(41, 17)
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
        Me.ToolStripStatusLabel37.Size = New System.Drawing.Size(82, 17)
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
        Me.ToolStripStatusLabel42.Size = New System.Drawing.Size(80, 17)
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
        'rodape1
        '
        Me.rodape1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel12, Me.ToolStripStatusLabel13, Me.rodapeMaoDeObraTotal, Me.ToolStripStatusLabel14, Me.rodapeIvaTotal, Me.ToolStripStatusLabel6, Me.rodapeCodigoProduto})
        Me.rodape1.Location = New System.Drawing.Point(0, 310)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(811, 22)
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
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(27, 17)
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
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel6.Text = "  Produto: "
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoProduto.Text = "Vazio"
        '
        'rodape2
        '
        Me.rodape2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel15, Me.rodapePrecoUnitarioBruto, Me.ToolStripStatusLabel16, Me.rodapeDescontoUnitario, Me.ToolStripStatusLabel17, Me.rodapePrecoUnitarioLiquido, Me.ToolStripStatusLabel18, Me.rodapeTaxaIva, Me.ToolStripStatusLabel19, Me.rodapeIvaUnitario, Me.ToolStripStatusLabel20, Me.rodapePrecoUnitarioComIva, Me.ToolStripStatusLabel21, Me.rodapeMaDeObraTotalComIVA})
        Me.rodape2.Location = New System.Drawing.Point(0, 332)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(811, 22)
        Me.rodape2.TabIndex = 240
        Me.rodape2.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(24, 17)
        Me.ToolStripStatusLabel15.Text = "PU:"
        '
        'rodapePrecoUnitarioBruto
        '
        Me.rodapePrecoUnitarioBruto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoUnitarioBruto.ForeColor = System.Drawing.Color.Green
        Me.rodapePrecoUnitarioBruto.Name = "rodapePrecoUnitarioBruto"
        Me.rodapePrecoUnitarioBruto.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoUnitarioBruto.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel16.Text = "Desconto U: "
        '
        'rodapeDescontoUnitario
        '
        Me.rodapeDescontoUnitario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoUnitario.ForeColor = System.Drawing.Color.Green
        Me.rodapeDescontoUnitario.Name = "rodapeDescontoUnitario"
        Me.rodapeDescontoUnitario.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDescontoUnitario.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel17.Text = "P. U. Líq: "
        '
        'rodapePrecoUnitarioLiquido
        '
        Me.rodapePrecoUnitarioLiquido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoUnitarioLiquido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rodapePrecoUnitarioLiquido.Name = "rodapePrecoUnitarioLiquido"
        Me.rodapePrecoUnitarioLiquido.Size = New System.Drawing.Size(34, 17)
        Me.rodapePrecoUnitarioLiquido.Text = "Vazio"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel18.Text = "  Taxa IVA: "
        '
        'rodapeTaxaIva
        '
        Me.rodapeTaxaIva.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaIva.ForeColor = System.Drawing.Color.Green
        Me.rodapeTaxaIva.Name = "rodapeTaxaIva"
        Me.rodapeTaxaIva.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTaxaIva.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel19.Text = "iVA u::"
        '
        'rodapeIvaUnitario
        '
        Me.rodapeIvaUnitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIvaUnitario.ForeColor = System.Drawing.Color.Blue
        Me.rodapeIvaUnitario.Name = "rodapeIvaUnitario"
        Me.rodapeIvaUnitario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIvaUnitario.Text = "Vazio"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel20.Text = "PU+IVA:"
        '
        'rodapePrecoUnitarioComIva
        '
        Me.rodapePrecoUnitarioComIva.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoUnitarioComIva.ForeColor = System.Drawing.Color.Green
        Me.rodapePrecoUnitarioComIva.Name = "rodapePrecoUnitarioComIva"
        Me.rodapePrecoUnitarioComIva.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoUnitarioComIva.Text = "Vazio"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(79, 17)
        Me.ToolStripStatusLabel21.Text = "Total com IVA:"
        '
        'rodapeMaDeObraTotalComIVA
        '
        Me.rodapeMaDeObraTotalComIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMaDeObraTotalComIVA.ForeColor = System.Drawing.Color.Blue
        Me.rodapeMaDeObraTotalComIVA.Name = "rodapeMaDeObraTotalComIVA"
        Me.rodapeMaDeObraTotalComIVA.Size = New System.Drawing.Size(36, 17)
        Me.rodapeMaDeObraTotalComIVA.Text = "Vazio"
        '
        'Rodape
        '
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel3, Me.rodapeEhProforma, Me.ToolStripStatusLabel2, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel4, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel5, Me.rodapeCategoriaServico})
        Me.Rodape.Location = New System.Drawing.Point(0, 354)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(811, 22)
        Me.Rodape.TabIndex = 239
        Me.Rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(59, 17)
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
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel4.Text = "  Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(35, 17)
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
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.tabelaProdutos.ColumnHeadersHeight = 30
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column12, Me.Column1, Me.Column13, Me.Column2, Me.Column3})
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
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(811, 376)
        Me.tabelaProdutos.TabIndex = 112
        '
        'Column9
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle5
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
        Me.Column11.Width = 450
        '
        'Column12
        '
        Me.Column12.HeaderText = "PREÇO UNITÁRIO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 120
        '
        'Column1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.HeaderText = "QTDE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column13
        '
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
        Me.Column3.HeaderText = "COR"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rodapeMoradaDoClienteXML)
        Me.Panel5.Controls.Add(Me.rodapeFormasDePagamento)
        Me.Panel5.Controls.Add(Me.rodapeEnderecoDeDescargaXML)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(183, 376)
        Me.Panel5.TabIndex = 1
        '
        'rodapeMoradaDoClienteXML
        '
        Me.rodapeMoradaDoClienteXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeMoradaDoClienteXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMoradaDoClienteXML.ForeColor = System.Drawing.Color.Red
        Me.rodapeMoradaDoClienteXML.Location = New System.Drawing.Point(0, 77)
        Me.rodapeMoradaDoClienteXML.Name = "rodapeMoradaDoClienteXML"
        Me.rodapeMoradaDoClienteXML.Size = New System.Drawing.Size(183, 42)
        Me.rodapeMoradaDoClienteXML.TabIndex = 252
        Me.rodapeMoradaDoClienteXML.Text = "Formas de pagamento"
        '
        'rodapeFormasDePagamento
        '
        Me.rodapeFormasDePagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeFormasDePagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFormasDePagamento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeFormasDePagamento.Location = New System.Drawing.Point(0, 35)
        Me.rodapeFormasDePagamento.Name = "rodapeFormasDePagamento"
        Me.rodapeFormasDePagamento.Size = New System.Drawing.Size(183, 42)
        Me.rodapeFormasDePagamento.TabIndex = 251
        Me.rodapeFormasDePagamento.Text = "Formas de pagamento"
        '
        'rodapeEnderecoDeDescargaXML
        '
        Me.rodapeEnderecoDeDescargaXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeEnderecoDeDescargaXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEnderecoDeDescargaXML.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEnderecoDeDescargaXML.Location = New System.Drawing.Point(0, 0)
        Me.rodapeEnderecoDeDescargaXML.Name = "rodapeEnderecoDeDescargaXML"
        Me.rodapeEnderecoDeDescargaXML.Size = New System.Drawing.Size(183, 35)
        Me.rodapeEnderecoDeDescargaXML.TabIndex = 250
        Me.rodapeEnderecoDeDescargaXML.Text = "Label1"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.legendaTotalMaoDeObra)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 595)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(994, 25)
        Me.Panel7.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "TOTAL:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaTotalMaoDeObra
        '
        Me.legendaTotalMaoDeObra.BackColor = System.Drawing.Color.White
        Me.legendaTotalMaoDeObra.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaTotalMaoDeObra.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalMaoDeObra.ForeColor = System.Drawing.Color.Green
        Me.legendaTotalMaoDeObra.Location = New System.Drawing.Point(494, 0)
        Me.legendaTotalMaoDeObra.Name = "legendaTotalMaoDeObra"
        Me.legendaTotalMaoDeObra.Size = New System.Drawing.Size(500, 25)
        Me.legendaTotalMaoDeObra.TabIndex = 2
        Me.legendaTotalMaoDeObra.Text = "0.000.000,00"
        Me.legendaTotalMaoDeObra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.GroupBox1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(994, 219)
        Me.Panel8.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.textoDescontoUnitario)
        Me.GroupBox1.Controls.Add(Me.textoPrecoLiquido)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.textoPreco)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.textoQuantidade)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.botaoAddProduto)
        Me.GroupBox1.Controls.Add(Me.comboProduto)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(933, 179)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ESCOLHA UM SERVÍÇO:"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox1.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(5, 130)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(504, 32)
        Me.ComboBox1.TabIndex = 223
        '
        'textoDescontoUnitario
        '
        Me.textoDescontoUnitario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescontoUnitario.Location = New System.Drawing.Point(229, 82)
        Me.textoDescontoUnitario.Name = "textoDescontoUnitario"
        Me.textoDescontoUnitario.Size = New System.Drawing.Size(121, 27)
        Me.textoDescontoUnitario.TabIndex = 222
        Me.textoDescontoUnitario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoPrecoLiquido
        '
        Me.textoPrecoLiquido.BackColor = System.Drawing.Color.White
        Me.textoPrecoLiquido.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoLiquido.Location = New System.Drawing.Point(365, 84)
        Me.textoPrecoLiquido.Name = "textoPrecoLiquido"
        Me.textoPrecoLiquido.Size = New System.Drawing.Size(164, 26)
        Me.textoPrecoLiquido.TabIndex = 221
        Me.textoPrecoLiquido.Text = "---"
        Me.textoPrecoLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(365, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 26)
        Me.Label5.TabIndex = 220
        Me.Label5.Text = "Preço líquido:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoPreco
        '
        Me.textoPreco.BackColor = System.Drawing.Color.White
        Me.textoPreco.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPreco.Location = New System.Drawing.Point(11, 82)
        Me.textoPreco.Name = "textoPreco"
        Me.textoPreco.Size = New System.Drawing.Size(164, 26)
        Me.textoPreco.TabIndex = 219
        Me.textoPreco.Text = "---"
        Me.textoPreco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(225, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 26)
        Me.Label3.TabIndex = 217
        Me.Label3.Text = "Desconto:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(573, 88)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(79, 33)
        Me.textoQuantidade.TabIndex = 216
        Me.textoQuantidade.Text = "1"
        Me.textoQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(164, 26)
        Me.Label4.TabIndex = 212
        Me.Label4.Text = "Mão-de-obra:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.botaoAddProduto.Location = New System.Drawing.Point(658, 52)
        Me.botaoAddProduto.Name = "botaoAddProduto"
        Me.botaoAddProduto.Size = New System.Drawing.Size(143, 67)
        Me.botaoAddProduto.TabIndex = 211
        Me.botaoAddProduto.Text = "Adicionar"
        Me.botaoAddProduto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddProduto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddProduto.UseVisualStyleBackColor = True
        '
        'comboProduto
        '
        Me.comboProduto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboProduto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboProduto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.comboProduto.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProduto.FormattingEnabled = True
        Me.comboProduto.Location = New System.Drawing.Point(5, 16)
        Me.comboProduto.Name = "comboProduto"
        Me.comboProduto.Size = New System.Drawing.Size(504, 32)
        Me.comboProduto.TabIndex = 207
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(569, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 27)
        Me.Label8.TabIndex = 208
        Me.Label8.Text = "Qtd:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorDadosPessoais
        '
        Me.contentorDadosPessoais.Controls.Add(Me.Button5)
        Me.contentorDadosPessoais.Controls.Add(Me.Button4)
        Me.contentorDadosPessoais.Controls.Add(Me.Button3)
        Me.contentorDadosPessoais.Controls.Add(Me.Button2)
        Me.contentorDadosPessoais.Controls.Add(Me.Button1)
        Me.contentorDadosPessoais.Controls.Add(Me.textoApelido)
        Me.contentorDadosPessoais.Controls.Add(Me.Label1)
        Me.contentorDadosPessoais.Controls.Add(Me.botaoAddCliente)
        Me.contentorDadosPessoais.Controls.Add(Me.comboTipoServico)
        Me.contentorDadosPessoais.Controls.Add(Me.Label7)
        Me.contentorDadosPessoais.Controls.Add(Me.comboCliente)
        Me.contentorDadosPessoais.Controls.Add(Me.Label6)
        Me.contentorDadosPessoais.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorDadosPessoais.Location = New System.Drawing.Point(0, 0)
        Me.contentorDadosPessoais.Name = "contentorDadosPessoais"
        Me.contentorDadosPessoais.Size = New System.Drawing.Size(994, 121)
        Me.contentorDadosPessoais.TabIndex = 0
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(614, 79)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(163, 35)
        Me.Button5.TabIndex = 241
        Me.Button5.Text = "Concluir PS"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(752, 50)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(154, 26)
        Me.Button4.TabIndex = 240
        Me.Button4.Text = "Buscar cliente"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(614, 51)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(123, 23)
        Me.Button3.TabIndex = 239
        Me.Button3.Text = "Add"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(741, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 33)
        Me.Button2.TabIndex = 238
        Me.Button2.Text = "Confirmar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(614, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 33)
        Me.Button1.TabIndex = 237
        Me.Button1.Text = "vER FACTURA"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'textoApelido
        '
        Me.textoApelido.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoApelido.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoApelido.ForeColor = System.Drawing.Color.Black
        Me.textoApelido.HintForeColor = System.Drawing.Color.Empty
        Me.textoApelido.HintText = ""
        Me.textoApelido.isPassword = False
        Me.textoApelido.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoApelido.LineIdleColor = System.Drawing.Color.Gray
        Me.textoApelido.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoApelido.LineThickness = 1
        Me.textoApelido.Location = New System.Drawing.Point(190, 72)
        Me.textoApelido.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoApelido.Name = "textoApelido"
        Me.textoApelido.Size = New System.Drawing.Size(357, 24)
        Me.textoApelido.TabIndex = 234
        Me.textoApelido.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 24)
        Me.Label1.TabIndex = 233
        Me.Label1.Text = "Apelido do Cliente:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoAddCliente
        '
        Me.botaoAddCliente.Image = CType(resources.GetObject("botaoAddCliente.Image"), System.Drawing.Image)
        Me.botaoAddCliente.Location = New System.Drawing.Point(554, 37)
        Me.botaoAddCliente.Name = "botaoAddCliente"
        Me.botaoAddCliente.Size = New System.Drawing.Size(38, 24)
        Me.botaoAddCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddCliente.TabIndex = 231
        Me.botaoAddCliente.TabStop = False
        '
        'comboTipoServico
        '
        Me.comboTipoServico.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoServico.FormattingEnabled = True
        Me.comboTipoServico.Location = New System.Drawing.Point(190, 8)
        Me.comboTipoServico.Name = "comboTipoServico"
        Me.comboTipoServico.Size = New System.Drawing.Size(358, 25)
        Me.comboTipoServico.TabIndex = 230
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(23, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 24)
        Me.Label7.TabIndex = 229
        Me.Label7.Text = "Tipo de servíço:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCliente
        '
        Me.comboCliente.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCliente.FormattingEnabled = True
        Me.comboCliente.Location = New System.Drawing.Point(189, 37)
        Me.comboCliente.Name = "comboCliente"
        Me.comboCliente.Size = New System.Drawing.Size(358, 25)
        Me.comboCliente.TabIndex = 228
        Me.comboCliente.Text = "Consumidor Final"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(161, 24)
        Me.Label6.TabIndex = 227
        Me.Label6.Text = "Nome do Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmServiLavandariaLixo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1362, 741)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.contentorDireita)
        Me.Name = "FrmServiLavandaria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmServiLavandaria"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.menuOperacaoProduto.ResumeLayout(False)
        Me.contentorDireita.ResumeLayout(False)
        Me.contentorDireita.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.TabelaPagamentos2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorDodosServicos.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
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
        Me.StatusStrip4.ResumeLayout(False)
        Me.StatusStrip4.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.contentorDadosPessoais.ResumeLayout(False)
        CType(Me.botaoAddCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
