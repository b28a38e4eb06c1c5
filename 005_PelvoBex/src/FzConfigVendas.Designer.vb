Partial Class FzConfigVendas
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzConfigVendas))
        Me.panelSala = New System.Windows.Forms.Panel()
        Me.botaoSalvar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.panelCasa = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaModFactura = New System.Windows.Forms.TabPage()
        Me.contentorDocumentosDeVenda = New System.Windows.Forms.Panel()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.comboCartaDeGarantiaPS = New System.Windows.Forms.ComboBox()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.comboNotaDeEntregaPS = New System.Windows.Forms.ComboBox()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.comboCartaDeGarantiaVD = New System.Windows.Forms.ComboBox()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.comboNotaDeEntregaVD = New System.Windows.Forms.ComboBox()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.comboNotaDeCobranca = New System.Windows.Forms.ComboBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.comboModeloPPPs = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.comboTamanhoPPPs = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioPPPs = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.botaoVerFRDeVendaServico = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.comboModeloFRVendaServico = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.comboTamanhoFRVendaServico = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioFRVServico = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.botaoVerFacturaDeVendaServico = New System.Windows.Forms.LinkLabel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.comboModeloFTVendaServico = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.comboTamanhoFTVendaServico = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioFTVServico = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comboModeloPP = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.comboTamanhoPP = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioPP = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.botaoVerND = New System.Windows.Forms.LinkLabel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.comboModeloND = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.comboTamanhoND = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioND = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.botaoVerNC = New System.Windows.Forms.LinkLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.comboModeloNC = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.comboTamanhoNC = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioNC = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.botaoVerReciboPagamento = New System.Windows.Forms.LinkLabel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.comboModeloRecibo = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.comboTamanoRecibo = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioRecibo = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.botaoVerFRDeEncomenda = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboModeloFREncomenda = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comboTamanhoFREncomenda = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioFREncomenda = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.botaoVerFRDeVendaMercadoria = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboModeloFRVendaMercadoria = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.comboTamanhoFRVendaMercadoria = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioFRVMercadoria = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.botaoVerFacturaDeVendaMercadoria = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.comboModeloFTVendaMercadoria = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.comboTamanhoFTVendaMercadoria = New System.Windows.Forms.ComboBox()
        Me.legendaComentarioFTVMercadoria = New System.Windows.Forms.Label()
        Me.paginaVariaveisGerais = New System.Windows.Forms.TabPage()
        Me.contentorVendaGeral = New System.Windows.Forms.Panel()
        Me.selectorMostrarEmDolar = New System.Windows.Forms.CheckBox()
        Me.selectorPrevisualizarFacturinhaVenda = New System.Windows.Forms.CheckBox()
        Me.selectorUsarLeitor = New System.Windows.Forms.CheckBox()
        Me.selectorUsarCodigoManual = New System.Windows.Forms.CheckBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.botaoGerir = New System.Windows.Forms.LinkLabel()
        Me.comboSimplicidade = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.selectorDescontoComercialNoCaixa = New System.Windows.Forms.CheckBox()
        Me.selectorPrevisualizarFacturaVenda = New System.Windows.Forms.CheckBox()
        Me.selectorDescontoFimEncomenda = New System.Windows.Forms.CheckBox()
        Me.selectorDescontoInicioEncomenda = New System.Windows.Forms.CheckBox()
        Me.selectorUsarLimiteMinimo = New System.Windows.Forms.CheckBox()
        Me.selectorUsarLimiteMaximo = New System.Windows.Forms.CheckBox()
        Me.ComboLadoDoPainel = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.textoNiveisDeCategorias = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoTempoDeAlertaDoVencimento = New System.Windows.Forms.NumericUpDown()
        Me.textoNumProdNoMenu = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.textoNumVendasNoMenu = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.painelVariaveisAGT = New System.Windows.Forms.Panel()
        Me.TextoCopiasDaNotaCobranca = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextoCopiasDoRecibo = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextoCopiasDaProForma = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextoCopiasDaNCND = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextoCopiasDaEncomenda = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextoCopiasDaFactura = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.comboOutrosRecibos = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.paginaDefinicoesDeServico = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.selectorObrigarDescricao = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.comboNomrDaProforma = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.comboAreasDeServico = New System.Windows.Forms.ComboBox()
        Me.textoPrefixoDaFacturaProforma = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.textoPrefixoDaFacturaNormal = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.selectorPrecoEstatico = New System.Windows.Forms.CheckBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panelSala.SuspendLayout()
        Me.panelCasa.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaModFactura.SuspendLayout()
        Me.contentorDocumentosDeVenda.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.paginaVariaveisGerais.SuspendLayout()
        Me.contentorVendaGeral.SuspendLayout()
        CType(Me.textoNiveisDeCategorias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textoTempoDeAlertaDoVencimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.painelVariaveisAGT.SuspendLayout()
        CType(Me.TextoCopiasDaNotaCobranca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextoCopiasDoRecibo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextoCopiasDaProForma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextoCopiasDaNCND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextoCopiasDaEncomenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextoCopiasDaFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.paginaDefinicoesDeServico.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelSala
        '
        Me.panelSala.BackColor = System.Drawing.Color.White
        Me.panelSala.Controls.Add(Me.botaoSalvar)
        Me.panelSala.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelSala.Location = New System.Drawing.Point(0, 616)
        Me.panelSala.Name = "panelSala"
        Me.panelSala.Size = New System.Drawing.Size(1051, 57)
        Me.panelSala.TabIndex = 4
        '
        'botaoSalvar
        '
        Me.botaoSalvar.ActiveBorderThickness = 1
        Me.botaoSalvar.ActiveCornerRadius = 20
        Me.botaoSalvar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSalvar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.BackColor = System.Drawing.Color.White
        Me.botaoSalvar.BackgroundImage = CType(resources.GetObject("botaoSalvar.BackgroundImage"), System.Drawing.Image)
        Me.botaoSalvar.ButtonText = "Gravas as alterações"
        Me.botaoSalvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSalvar.Dock = System.Windows.Forms.DockStyle.Right
        Me.botaoSalvar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSalvar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.IdleBorderThickness = 1
        Me.botaoSalvar.IdleCornerRadius = 20
        Me.botaoSalvar.IdleFillColor = System.Drawing.Color.White
        Me.botaoSalvar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.Location = New System.Drawing.Point(826, 0)
        Me.botaoSalvar.Margin = New System.Windows.Forms.Padding(5)
        Me.botaoSalvar.Name = "botaoSalvar"
        Me.botaoSalvar.Size = New System.Drawing.Size(225, 57)
        Me.botaoSalvar.TabIndex = 49
        Me.botaoSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelCasa
        '
        Me.panelCasa.Controls.Add(Me.Panel1)
        Me.panelCasa.Controls.Add(Me.panelSala)
        Me.panelCasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCasa.Location = New System.Drawing.Point(0, 0)
        Me.panelCasa.Name = "panelCasa"
        Me.panelCasa.Size = New System.Drawing.Size(1051, 673)
        Me.panelCasa.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1051, 616)
        Me.Panel1.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaModFactura)
        Me.TabControl1.Controls.Add(Me.paginaVariaveisGerais)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.paginaDefinicoesDeServico)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1051, 616)
        Me.TabControl1.TabIndex = 0
        '
        'paginaModFactura
        '
        Me.paginaModFactura.Controls.Add(Me.contentorDocumentosDeVenda)
        Me.paginaModFactura.ImageIndex = 1
        Me.paginaModFactura.Location = New System.Drawing.Point(4, 27)
        Me.paginaModFactura.Name = "paginaModFactura"
        Me.paginaModFactura.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaModFactura.Size = New System.Drawing.Size(1043, 585)
        Me.paginaModFactura.TabIndex = 1
        Me.paginaModFactura.Text = "MODELOS DE FACTURA"
        Me.paginaModFactura.UseVisualStyleBackColor = True
        '
        'contentorDocumentosDeVenda
        '
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox16)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox15)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox14)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox13)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox12)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox10)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox8)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox9)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox1)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox7)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox6)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox5)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox2)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox4)
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox3)
        Me.contentorDocumentosDeVenda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDocumentosDeVenda.Location = New System.Drawing.Point(3, 3)
        Me.contentorDocumentosDeVenda.Name = "contentorDocumentosDeVenda"
        Me.contentorDocumentosDeVenda.Size = New System.Drawing.Size(1037, 579)
        Me.contentorDocumentosDeVenda.TabIndex = 1
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox16.Controls.Add(Me.comboCartaDeGarantiaPS)
        Me.GroupBox16.Controls.Add(Me.LinkLabel7)
        Me.GroupBox16.Controls.Add(Me.Label43)
        Me.GroupBox16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox16.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(702, 273)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox16.TabIndex = 231
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Carta de Garantia (Serviço)"
        '
        'comboCartaDeGarantiaPS
        '
        Me.comboCartaDeGarantiaPS.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCartaDeGarantiaPS.FormattingEnabled = True
        Me.comboCartaDeGarantiaPS.Location = New System.Drawing.Point(8, 20)
        Me.comboCartaDeGarantiaPS.Name = "comboCartaDeGarantiaPS"
        Me.comboCartaDeGarantiaPS.Size = New System.Drawing.Size(193, 25)
        Me.comboCartaDeGarantiaPS.TabIndex = 227
        '
        'LinkLabel7
        '
        Me.LinkLabel7.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkLabel7.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel7.Location = New System.Drawing.Point(3, 68)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel7.TabIndex = 213
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Clique aqui para visualizar o modelo"
        Me.LinkLabel7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label43.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(3, 84)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(208, 38)
        Me.Label43.TabIndex = 208
        Me.Label43.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox15.Controls.Add(Me.comboNotaDeEntregaPS)
        Me.GroupBox15.Controls.Add(Me.LinkLabel11)
        Me.GroupBox15.Controls.Add(Me.Label41)
        Me.GroupBox15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox15.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(700, 142)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox15.TabIndex = 228
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Guia de Remessa (Serviços)"
        '
        'comboNotaDeEntregaPS
        '
        Me.comboNotaDeEntregaPS.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNotaDeEntregaPS.FormattingEnabled = True
        Me.comboNotaDeEntregaPS.Location = New System.Drawing.Point(8, 20)
        Me.comboNotaDeEntregaPS.Name = "comboNotaDeEntregaPS"
        Me.comboNotaDeEntregaPS.Size = New System.Drawing.Size(193, 25)
        Me.comboNotaDeEntregaPS.TabIndex = 227
        '
        'LinkLabel11
        '
        Me.LinkLabel11.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkLabel11.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel11.Location = New System.Drawing.Point(3, 68)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel11.TabIndex = 213
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Clique aqui para visualizar o modelo"
        Me.LinkLabel11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label41.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(3, 84)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(208, 38)
        Me.Label41.TabIndex = 208
        Me.Label41.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox14.Controls.Add(Me.comboCartaDeGarantiaVD)
        Me.GroupBox14.Controls.Add(Me.LinkLabel6)
        Me.GroupBox14.Controls.Add(Me.Label40)
        Me.GroupBox14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox14.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(479, 270)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox14.TabIndex = 226
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Carta de Garantia (Produto)"
        '
        'comboCartaDeGarantiaVD
        '
        Me.comboCartaDeGarantiaVD.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCartaDeGarantiaVD.FormattingEnabled = True
        Me.comboCartaDeGarantiaVD.Location = New System.Drawing.Point(8, 20)
        Me.comboCartaDeGarantiaVD.Name = "comboCartaDeGarantiaVD"
        Me.comboCartaDeGarantiaVD.Size = New System.Drawing.Size(193, 25)
        Me.comboCartaDeGarantiaVD.TabIndex = 227
        '
        'LinkLabel6
        '
        Me.LinkLabel6.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkLabel6.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel6.Location = New System.Drawing.Point(3, 68)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel6.TabIndex = 213
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Clique aqui para visualizar o modelo"
        Me.LinkLabel6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label40.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(3, 84)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(208, 38)
        Me.Label40.TabIndex = 208
        Me.Label40.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox13.Controls.Add(Me.comboNotaDeEntregaVD)
        Me.GroupBox13.Controls.Add(Me.LinkLabel5)
        Me.GroupBox13.Controls.Add(Me.Label6)
        Me.GroupBox13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox13.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(477, 142)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox13.TabIndex = 225
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Guia de Remessa (Produtos)"
        '
        'comboNotaDeEntregaVD
        '
        Me.comboNotaDeEntregaVD.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNotaDeEntregaVD.FormattingEnabled = True
        Me.comboNotaDeEntregaVD.Location = New System.Drawing.Point(8, 20)
        Me.comboNotaDeEntregaVD.Name = "comboNotaDeEntregaVD"
        Me.comboNotaDeEntregaVD.Size = New System.Drawing.Size(193, 25)
        Me.comboNotaDeEntregaVD.TabIndex = 227
        '
        'LinkLabel5
        '
        Me.LinkLabel5.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkLabel5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(3, 68)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel5.TabIndex = 213
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Clique aqui para visualizar o modelo"
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(208, 38)
        Me.Label6.TabIndex = 208
        Me.Label6.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.comboNotaDeCobranca)
        Me.GroupBox12.Controls.Add(Me.LinkLabel4)
        Me.GroupBox12.Controls.Add(Me.Label42)
        Me.GroupBox12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox12.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(471, 401)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox12.TabIndex = 224
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Nota de Cobrança"
        '
        'comboNotaDeCobranca
        '
        Me.comboNotaDeCobranca.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNotaDeCobranca.FormattingEnabled = True
        Me.comboNotaDeCobranca.Location = New System.Drawing.Point(8, 20)
        Me.comboNotaDeCobranca.Name = "comboNotaDeCobranca"
        Me.comboNotaDeCobranca.Size = New System.Drawing.Size(193, 25)
        Me.comboNotaDeCobranca.TabIndex = 227
        '
        'LinkLabel4
        '
        Me.LinkLabel4.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkLabel4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(3, 68)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel4.TabIndex = 213
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Clique aqui para visualizar o modelo"
        Me.LinkLabel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label42.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(3, 84)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(208, 38)
        Me.Label42.TabIndex = 208
        Me.Label42.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox10.Controls.Add(Me.LinkLabel3)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.comboModeloPPPs)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.comboTamanhoPPPs)
        Me.GroupBox10.Controls.Add(Me.legendaComentarioPPPs)
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox10.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(248, 401)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox10.TabIndex = 223
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "ORÇAMENTO (Pó-Forma na P. S)"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkLabel3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(3, 68)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel3.TabIndex = 213
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Clique aqui para visualizar o modelo"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(99, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 17)
        Me.Label32.TabIndex = 212
        Me.Label32.Text = "Modelo"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloPPPs
        '
        Me.comboModeloPPPs.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloPPPs.FormattingEnabled = True
        Me.comboModeloPPPs.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloPPPs.Name = "comboModeloPPPs"
        Me.comboModeloPPPs.Size = New System.Drawing.Size(103, 23)
        Me.comboModeloPPPs.TabIndex = 211
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(5, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(89, 17)
        Me.Label35.TabIndex = 210
        Me.Label35.Text = "Tamanho"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoPPPs
        '
        Me.comboTamanhoPPPs.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoPPPs.FormattingEnabled = True
        Me.comboTamanhoPPPs.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoPPPs.Name = "comboTamanhoPPPs"
        Me.comboTamanhoPPPs.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoPPPs.TabIndex = 209
        '
        'legendaComentarioPPPs
        '
        Me.legendaComentarioPPPs.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioPPPs.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioPPPs.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioPPPs.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioPPPs.Name = "legendaComentarioPPPs"
        Me.legendaComentarioPPPs.Size = New System.Drawing.Size(208, 38)
        Me.legendaComentarioPPPs.TabIndex = 208
        Me.legendaComentarioPPPs.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioPPPs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Gray
        Me.GroupBox8.Controls.Add(Me.botaoVerFRDeVendaServico)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.comboModeloFRVendaServico)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.comboTamanhoFRVendaServico)
        Me.GroupBox8.Controls.Add(Me.legendaComentarioFRVServico)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox8.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(694, 11)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox8.TabIndex = 222
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "FACTURA/RECIBO (P. Serviços)"
        '
        'botaoVerFRDeVendaServico
        '
        Me.botaoVerFRDeVendaServico.BackColor = System.Drawing.Color.Transparent
        Me.botaoVerFRDeVendaServico.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoVerFRDeVendaServico.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerFRDeVendaServico.Location = New System.Drawing.Point(3, 68)
        Me.botaoVerFRDeVendaServico.Name = "botaoVerFRDeVendaServico"
        Me.botaoVerFRDeVendaServico.Size = New System.Drawing.Size(208, 16)
        Me.botaoVerFRDeVendaServico.TabIndex = 213
        Me.botaoVerFRDeVendaServico.TabStop = True
        Me.botaoVerFRDeVendaServico.Text = "Clique aqui para visualizar o modelo"
        Me.botaoVerFRDeVendaServico.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(99, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 17)
        Me.Label12.TabIndex = 212
        Me.Label12.Text = "Modelo"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloFRVendaServico
        '
        Me.comboModeloFRVendaServico.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloFRVendaServico.FormattingEnabled = True
        Me.comboModeloFRVendaServico.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloFRVendaServico.Name = "comboModeloFRVendaServico"
        Me.comboModeloFRVendaServico.Size = New System.Drawing.Size(103, 23)
        Me.comboModeloFRVendaServico.TabIndex = 211
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(5, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(89, 17)
        Me.Label30.TabIndex = 210
        Me.Label30.Text = "Tamanho"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoFRVendaServico
        '
        Me.comboTamanhoFRVendaServico.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoFRVendaServico.FormattingEnabled = True
        Me.comboTamanhoFRVendaServico.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoFRVendaServico.Name = "comboTamanhoFRVendaServico"
        Me.comboTamanhoFRVendaServico.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoFRVendaServico.TabIndex = 209
        '
        'legendaComentarioFRVServico
        '
        Me.legendaComentarioFRVServico.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioFRVServico.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioFRVServico.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioFRVServico.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioFRVServico.Name = "legendaComentarioFRVServico"
        Me.legendaComentarioFRVServico.Size = New System.Drawing.Size(208, 38)
        Me.legendaComentarioFRVServico.TabIndex = 208
        Me.legendaComentarioFRVServico.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioFRVServico.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.botaoVerFacturaDeVendaServico)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.comboModeloFTVendaServico)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.comboTamanhoFTVendaServico)
        Me.GroupBox9.Controls.Add(Me.legendaComentarioFTVServico)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox9.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(477, 11)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(211, 125)
        Me.GroupBox9.TabIndex = 221
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "FACTURA (Prestação de Serviços)"
        '
        'botaoVerFacturaDeVendaServico
        '
        Me.botaoVerFacturaDeVendaServico.BackColor = System.Drawing.Color.Transparent
        Me.botaoVerFacturaDeVendaServico.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoVerFacturaDeVendaServico.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerFacturaDeVendaServico.Location = New System.Drawing.Point(3, 68)
        Me.botaoVerFacturaDeVendaServico.Name = "botaoVerFacturaDeVendaServico"
        Me.botaoVerFacturaDeVendaServico.Size = New System.Drawing.Size(205, 16)
        Me.botaoVerFacturaDeVendaServico.TabIndex = 213
        Me.botaoVerFacturaDeVendaServico.TabStop = True
        Me.botaoVerFacturaDeVendaServico.Text = "Clique aqui para visualizar o modelo"
        Me.botaoVerFacturaDeVendaServico.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(99, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(102, 17)
        Me.Label33.TabIndex = 212
        Me.Label33.Text = "Modelo"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloFTVendaServico
        '
        Me.comboModeloFTVendaServico.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloFTVendaServico.FormattingEnabled = True
        Me.comboModeloFTVendaServico.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloFTVendaServico.Name = "comboModeloFTVendaServico"
        Me.comboModeloFTVendaServico.Size = New System.Drawing.Size(102, 23)
        Me.comboModeloFTVendaServico.TabIndex = 211
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(5, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 17)
        Me.Label34.TabIndex = 210
        Me.Label34.Text = "Tamanho"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoFTVendaServico
        '
        Me.comboTamanhoFTVendaServico.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoFTVendaServico.FormattingEnabled = True
        Me.comboTamanhoFTVendaServico.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoFTVendaServico.Name = "comboTamanhoFTVendaServico"
        Me.comboTamanhoFTVendaServico.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoFTVendaServico.TabIndex = 209
        '
        'legendaComentarioFTVServico
        '
        Me.legendaComentarioFTVServico.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioFTVServico.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioFTVServico.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioFTVServico.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioFTVServico.Name = "legendaComentarioFTVServico"
        Me.legendaComentarioFTVServico.Size = New System.Drawing.Size(205, 38)
        Me.legendaComentarioFTVServico.TabIndex = 208
        Me.legendaComentarioFTVServico.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioFTVServico.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.comboModeloPP)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.comboTamanhoPP)
        Me.GroupBox1.Controls.Add(Me.legendaComentarioPP)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(248, 270)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox1.TabIndex = 220
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PRÓ-FORMA"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkLabel2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(3, 68)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel2.TabIndex = 213
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Clique aqui para visualizar o modelo"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(99, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 17)
        Me.Label7.TabIndex = 212
        Me.Label7.Text = "Modelo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloPP
        '
        Me.comboModeloPP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloPP.FormattingEnabled = True
        Me.comboModeloPP.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloPP.Name = "comboModeloPP"
        Me.comboModeloPP.Size = New System.Drawing.Size(103, 23)
        Me.comboModeloPP.TabIndex = 211
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(5, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 17)
        Me.Label29.TabIndex = 210
        Me.Label29.Text = "Tamanho"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoPP
        '
        Me.comboTamanhoPP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoPP.FormattingEnabled = True
        Me.comboTamanhoPP.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoPP.Name = "comboTamanhoPP"
        Me.comboTamanhoPP.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoPP.TabIndex = 209
        '
        'legendaComentarioPP
        '
        Me.legendaComentarioPP.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioPP.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioPP.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioPP.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioPP.Name = "legendaComentarioPP"
        Me.legendaComentarioPP.Size = New System.Drawing.Size(208, 38)
        Me.legendaComentarioPP.TabIndex = 208
        Me.legendaComentarioPP.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioPP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.botaoVerND)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.comboModeloND)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.comboTamanhoND)
        Me.GroupBox7.Controls.Add(Me.legendaComentarioND)
        Me.GroupBox7.Enabled = False
        Me.GroupBox7.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(15, 401)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox7.TabIndex = 219
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "NOTA DE DÉBITO"
        '
        'botaoVerND
        '
        Me.botaoVerND.BackColor = System.Drawing.Color.Transparent
        Me.botaoVerND.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoVerND.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerND.ForeColor = System.Drawing.Color.Red
        Me.botaoVerND.LinkColor = System.Drawing.Color.Red
        Me.botaoVerND.Location = New System.Drawing.Point(3, 68)
        Me.botaoVerND.Name = "botaoVerND"
        Me.botaoVerND.Size = New System.Drawing.Size(208, 16)
        Me.botaoVerND.TabIndex = 213
        Me.botaoVerND.TabStop = True
        Me.botaoVerND.Text = "Não disponível"
        Me.botaoVerND.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.DarkGray
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(99, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 17)
        Me.Label27.TabIndex = 212
        Me.Label27.Text = "Modelo"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloND
        '
        Me.comboModeloND.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloND.FormattingEnabled = True
        Me.comboModeloND.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloND.Name = "comboModeloND"
        Me.comboModeloND.Size = New System.Drawing.Size(102, 23)
        Me.comboModeloND.TabIndex = 211
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.DarkGray
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(5, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 17)
        Me.Label28.TabIndex = 210
        Me.Label28.Text = "Tamanho"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoND
        '
        Me.comboTamanhoND.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoND.FormattingEnabled = True
        Me.comboTamanhoND.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoND.Name = "comboTamanhoND"
        Me.comboTamanhoND.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoND.TabIndex = 209
        '
        'legendaComentarioND
        '
        Me.legendaComentarioND.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioND.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioND.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioND.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioND.Name = "legendaComentarioND"
        Me.legendaComentarioND.Size = New System.Drawing.Size(208, 38)
        Me.legendaComentarioND.TabIndex = 208
        Me.legendaComentarioND.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioND.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.botaoVerNC)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.comboModeloNC)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.comboTamanhoNC)
        Me.GroupBox6.Controls.Add(Me.legendaComentarioNC)
        Me.GroupBox6.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(248, 142)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(211, 125)
        Me.GroupBox6.TabIndex = 218
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "NOTA DE CRÉDITO"
        '
        'botaoVerNC
        '
        Me.botaoVerNC.BackColor = System.Drawing.Color.Transparent
        Me.botaoVerNC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoVerNC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerNC.Location = New System.Drawing.Point(3, 68)
        Me.botaoVerNC.Name = "botaoVerNC"
        Me.botaoVerNC.Size = New System.Drawing.Size(205, 16)
        Me.botaoVerNC.TabIndex = 213
        Me.botaoVerNC.TabStop = True
        Me.botaoVerNC.Text = "Clique aqui para visualizar o modelo"
        Me.botaoVerNC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.DarkGray
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(99, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 17)
        Me.Label24.TabIndex = 212
        Me.Label24.Text = "Modelo"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloNC
        '
        Me.comboModeloNC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloNC.FormattingEnabled = True
        Me.comboModeloNC.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloNC.Name = "comboModeloNC"
        Me.comboModeloNC.Size = New System.Drawing.Size(102, 23)
        Me.comboModeloNC.TabIndex = 211
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.DarkGray
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(5, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 17)
        Me.Label25.TabIndex = 210
        Me.Label25.Text = "Tamanho"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoNC
        '
        Me.comboTamanhoNC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoNC.FormattingEnabled = True
        Me.comboTamanhoNC.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoNC.Name = "comboTamanhoNC"
        Me.comboTamanhoNC.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoNC.TabIndex = 209
        '
        'legendaComentarioNC
        '
        Me.legendaComentarioNC.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioNC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioNC.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioNC.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioNC.Name = "legendaComentarioNC"
        Me.legendaComentarioNC.Size = New System.Drawing.Size(205, 38)
        Me.legendaComentarioNC.TabIndex = 208
        Me.legendaComentarioNC.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioNC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.botaoVerReciboPagamento)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.comboModeloRecibo)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.comboTamanoRecibo)
        Me.GroupBox5.Controls.Add(Me.legendaComentarioRecibo)
        Me.GroupBox5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(15, 270)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox5.TabIndex = 217
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "RECIBO DE PAGAMENTO"
        '
        'botaoVerReciboPagamento
        '
        Me.botaoVerReciboPagamento.BackColor = System.Drawing.Color.Transparent
        Me.botaoVerReciboPagamento.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoVerReciboPagamento.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerReciboPagamento.Location = New System.Drawing.Point(3, 68)
        Me.botaoVerReciboPagamento.Name = "botaoVerReciboPagamento"
        Me.botaoVerReciboPagamento.Size = New System.Drawing.Size(208, 16)
        Me.botaoVerReciboPagamento.TabIndex = 213
        Me.botaoVerReciboPagamento.TabStop = True
        Me.botaoVerReciboPagamento.Text = "Clique aqui para visualizar o modelo"
        Me.botaoVerReciboPagamento.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DarkGray
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(99, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(102, 17)
        Me.Label21.TabIndex = 212
        Me.Label21.Text = "Modelo"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloRecibo
        '
        Me.comboModeloRecibo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloRecibo.FormattingEnabled = True
        Me.comboModeloRecibo.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloRecibo.Name = "comboModeloRecibo"
        Me.comboModeloRecibo.Size = New System.Drawing.Size(102, 23)
        Me.comboModeloRecibo.TabIndex = 211
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.DarkGray
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(5, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(89, 17)
        Me.Label22.TabIndex = 210
        Me.Label22.Text = "Tamanho"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanoRecibo
        '
        Me.comboTamanoRecibo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanoRecibo.FormattingEnabled = True
        Me.comboTamanoRecibo.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanoRecibo.Name = "comboTamanoRecibo"
        Me.comboTamanoRecibo.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanoRecibo.TabIndex = 209
        '
        'legendaComentarioRecibo
        '
        Me.legendaComentarioRecibo.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioRecibo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioRecibo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioRecibo.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioRecibo.Name = "legendaComentarioRecibo"
        Me.legendaComentarioRecibo.Size = New System.Drawing.Size(208, 38)
        Me.legendaComentarioRecibo.TabIndex = 208
        Me.legendaComentarioRecibo.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioRecibo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.botaoVerFRDeEncomenda)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.comboModeloFREncomenda)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.comboTamanhoFREncomenda)
        Me.GroupBox2.Controls.Add(Me.legendaComentarioFREncomenda)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(15, 139)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(211, 125)
        Me.GroupBox2.TabIndex = 216
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "NOTA DE ENCOMENDA"
        '
        'botaoVerFRDeEncomenda
        '
        Me.botaoVerFRDeEncomenda.BackColor = System.Drawing.Color.Transparent
        Me.botaoVerFRDeEncomenda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoVerFRDeEncomenda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerFRDeEncomenda.Location = New System.Drawing.Point(3, 68)
        Me.botaoVerFRDeEncomenda.Name = "botaoVerFRDeEncomenda"
        Me.botaoVerFRDeEncomenda.Size = New System.Drawing.Size(205, 16)
        Me.botaoVerFRDeEncomenda.TabIndex = 213
        Me.botaoVerFRDeEncomenda.TabStop = True
        Me.botaoVerFRDeEncomenda.Text = "Clique aqui para visualizar o modelo"
        Me.botaoVerFRDeEncomenda.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(99, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 17)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "Modelo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloFREncomenda
        '
        Me.comboModeloFREncomenda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloFREncomenda.FormattingEnabled = True
        Me.comboModeloFREncomenda.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloFREncomenda.Name = "comboModeloFREncomenda"
        Me.comboModeloFREncomenda.Size = New System.Drawing.Size(102, 23)
        Me.comboModeloFREncomenda.TabIndex = 211
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 210
        Me.Label5.Text = "Tamanho"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoFREncomenda
        '
        Me.comboTamanhoFREncomenda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoFREncomenda.FormattingEnabled = True
        Me.comboTamanhoFREncomenda.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoFREncomenda.Name = "comboTamanhoFREncomenda"
        Me.comboTamanhoFREncomenda.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoFREncomenda.TabIndex = 209
        '
        'legendaComentarioFREncomenda
        '
        Me.legendaComentarioFREncomenda.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioFREncomenda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioFREncomenda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioFREncomenda.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioFREncomenda.Name = "legendaComentarioFREncomenda"
        Me.legendaComentarioFREncomenda.Size = New System.Drawing.Size(205, 38)
        Me.legendaComentarioFREncomenda.TabIndex = 208
        Me.legendaComentarioFREncomenda.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioFREncomenda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox4.Controls.Add(Me.botaoVerFRDeVendaMercadoria)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.comboModeloFRVendaMercadoria)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.comboTamanhoFRVendaMercadoria)
        Me.GroupBox4.Controls.Add(Me.legendaComentarioFRVMercadoria)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(248, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(214, 125)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "FACTURA/RECIBO"
        '
        'botaoVerFRDeVendaMercadoria
        '
        Me.botaoVerFRDeVendaMercadoria.BackColor = System.Drawing.Color.Transparent
        Me.botaoVerFRDeVendaMercadoria.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoVerFRDeVendaMercadoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerFRDeVendaMercadoria.Location = New System.Drawing.Point(3, 68)
        Me.botaoVerFRDeVendaMercadoria.Name = "botaoVerFRDeVendaMercadoria"
        Me.botaoVerFRDeVendaMercadoria.Size = New System.Drawing.Size(208, 16)
        Me.botaoVerFRDeVendaMercadoria.TabIndex = 213
        Me.botaoVerFRDeVendaMercadoria.TabStop = True
        Me.botaoVerFRDeVendaMercadoria.Text = "Clique aqui para visualizar o modelo"
        Me.botaoVerFRDeVendaMercadoria.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(99, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 17)
        Me.Label3.TabIndex = 212
        Me.Label3.Text = "Modelo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloFRVendaMercadoria
        '
        Me.comboModeloFRVendaMercadoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloFRVendaMercadoria.FormattingEnabled = True
        Me.comboModeloFRVendaMercadoria.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloFRVendaMercadoria.Name = "comboModeloFRVendaMercadoria"
        Me.comboModeloFRVendaMercadoria.Size = New System.Drawing.Size(103, 23)
        Me.comboModeloFRVendaMercadoria.TabIndex = 211
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(5, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 17)
        Me.Label20.TabIndex = 210
        Me.Label20.Text = "Tamanho"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoFRVendaMercadoria
        '
        Me.comboTamanhoFRVendaMercadoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoFRVendaMercadoria.FormattingEnabled = True
        Me.comboTamanhoFRVendaMercadoria.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoFRVendaMercadoria.Name = "comboTamanhoFRVendaMercadoria"
        Me.comboTamanhoFRVendaMercadoria.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoFRVendaMercadoria.TabIndex = 209
        '
        'legendaComentarioFRVMercadoria
        '
        Me.legendaComentarioFRVMercadoria.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioFRVMercadoria.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioFRVMercadoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioFRVMercadoria.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioFRVMercadoria.Name = "legendaComentarioFRVMercadoria"
        Me.legendaComentarioFRVMercadoria.Size = New System.Drawing.Size(208, 38)
        Me.legendaComentarioFRVMercadoria.TabIndex = 208
        Me.legendaComentarioFRVMercadoria.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioFRVMercadoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.botaoVerFacturaDeVendaMercadoria)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.comboModeloFTVendaMercadoria)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.comboTamanhoFTVendaMercadoria)
        Me.GroupBox3.Controls.Add(Me.legendaComentarioFTVMercadoria)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(15, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(211, 125)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "FACTURA"
        '
        'botaoVerFacturaDeVendaMercadoria
        '
        Me.botaoVerFacturaDeVendaMercadoria.BackColor = System.Drawing.Color.Transparent
        Me.botaoVerFacturaDeVendaMercadoria.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoVerFacturaDeVendaMercadoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerFacturaDeVendaMercadoria.Location = New System.Drawing.Point(3, 68)
        Me.botaoVerFacturaDeVendaMercadoria.Name = "botaoVerFacturaDeVendaMercadoria"
        Me.botaoVerFacturaDeVendaMercadoria.Size = New System.Drawing.Size(205, 16)
        Me.botaoVerFacturaDeVendaMercadoria.TabIndex = 213
        Me.botaoVerFacturaDeVendaMercadoria.TabStop = True
        Me.botaoVerFacturaDeVendaMercadoria.Text = "Clique aqui para visualizar o modelo"
        Me.botaoVerFacturaDeVendaMercadoria.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(99, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 17)
        Me.Label19.TabIndex = 212
        Me.Label19.Text = "Modelo"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboModeloFTVendaMercadoria
        '
        Me.comboModeloFTVendaMercadoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloFTVendaMercadoria.FormattingEnabled = True
        Me.comboModeloFTVendaMercadoria.Location = New System.Drawing.Point(99, 40)
        Me.comboModeloFTVendaMercadoria.Name = "comboModeloFTVendaMercadoria"
        Me.comboModeloFTVendaMercadoria.Size = New System.Drawing.Size(102, 23)
        Me.comboModeloFTVendaMercadoria.TabIndex = 211
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(5, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 17)
        Me.Label18.TabIndex = 210
        Me.Label18.Text = "Tamanho"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTamanhoFTVendaMercadoria
        '
        Me.comboTamanhoFTVendaMercadoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTamanhoFTVendaMercadoria.FormattingEnabled = True
        Me.comboTamanhoFTVendaMercadoria.Location = New System.Drawing.Point(5, 40)
        Me.comboTamanhoFTVendaMercadoria.Name = "comboTamanhoFTVendaMercadoria"
        Me.comboTamanhoFTVendaMercadoria.Size = New System.Drawing.Size(89, 23)
        Me.comboTamanhoFTVendaMercadoria.TabIndex = 209
        '
        'legendaComentarioFTVMercadoria
        '
        Me.legendaComentarioFTVMercadoria.BackColor = System.Drawing.Color.Transparent
        Me.legendaComentarioFTVMercadoria.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaComentarioFTVMercadoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaComentarioFTVMercadoria.Location = New System.Drawing.Point(3, 84)
        Me.legendaComentarioFTVMercadoria.Name = "legendaComentarioFTVMercadoria"
        Me.legendaComentarioFTVMercadoria.Size = New System.Drawing.Size(205, 38)
        Me.legendaComentarioFTVMercadoria.TabIndex = 208
        Me.legendaComentarioFTVMercadoria.Text = "Este é um texto que será egibido ao utilizador. portanto deverá estar bem legível " &
    "mesmo. este texto aqui"
        Me.legendaComentarioFTVMercadoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paginaVariaveisGerais
        '
        Me.paginaVariaveisGerais.Controls.Add(Me.contentorVendaGeral)
        Me.paginaVariaveisGerais.ImageIndex = 0
        Me.paginaVariaveisGerais.Location = New System.Drawing.Point(4, 27)
        Me.paginaVariaveisGerais.Name = "paginaVariaveisGerais"
        Me.paginaVariaveisGerais.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaVariaveisGerais.Size = New System.Drawing.Size(1043, 585)
        Me.paginaVariaveisGerais.TabIndex = 0
        Me.paginaVariaveisGerais.Text = "VARIÁVEIS DE VENDA"
        Me.paginaVariaveisGerais.UseVisualStyleBackColor = True
        '
        'contentorVendaGeral
        '
        Me.contentorVendaGeral.BackColor = System.Drawing.Color.White
        Me.contentorVendaGeral.Controls.Add(Me.selectorMostrarEmDolar)
        Me.contentorVendaGeral.Controls.Add(Me.selectorPrevisualizarFacturinhaVenda)
        Me.contentorVendaGeral.Controls.Add(Me.selectorUsarLeitor)
        Me.contentorVendaGeral.Controls.Add(Me.selectorUsarCodigoManual)
        Me.contentorVendaGeral.Controls.Add(Me.LinkLabel1)
        Me.contentorVendaGeral.Controls.Add(Me.botaoGerir)
        Me.contentorVendaGeral.Controls.Add(Me.comboSimplicidade)
        Me.contentorVendaGeral.Controls.Add(Me.Label8)
        Me.contentorVendaGeral.Controls.Add(Me.selectorDescontoComercialNoCaixa)
        Me.contentorVendaGeral.Controls.Add(Me.selectorPrevisualizarFacturaVenda)
        Me.contentorVendaGeral.Controls.Add(Me.selectorDescontoFimEncomenda)
        Me.contentorVendaGeral.Controls.Add(Me.selectorDescontoInicioEncomenda)
        Me.contentorVendaGeral.Controls.Add(Me.selectorUsarLimiteMinimo)
        Me.contentorVendaGeral.Controls.Add(Me.selectorUsarLimiteMaximo)
        Me.contentorVendaGeral.Controls.Add(Me.ComboLadoDoPainel)
        Me.contentorVendaGeral.Controls.Add(Me.Label13)
        Me.contentorVendaGeral.Controls.Add(Me.Label1)
        Me.contentorVendaGeral.Controls.Add(Me.Label15)
        Me.contentorVendaGeral.Controls.Add(Me.textoNiveisDeCategorias)
        Me.contentorVendaGeral.Controls.Add(Me.Label4)
        Me.contentorVendaGeral.Controls.Add(Me.textoTempoDeAlertaDoVencimento)
        Me.contentorVendaGeral.Controls.Add(Me.textoNumProdNoMenu)
        Me.contentorVendaGeral.Controls.Add(Me.Label11)
        Me.contentorVendaGeral.Controls.Add(Me.textoNumVendasNoMenu)
        Me.contentorVendaGeral.Controls.Add(Me.Label10)
        Me.contentorVendaGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorVendaGeral.Location = New System.Drawing.Point(3, 3)
        Me.contentorVendaGeral.Name = "contentorVendaGeral"
        Me.contentorVendaGeral.Size = New System.Drawing.Size(1037, 579)
        Me.contentorVendaGeral.TabIndex = 0
        '
        'selectorMostrarEmDolar
        '
        Me.selectorMostrarEmDolar.AutoSize = True
        Me.selectorMostrarEmDolar.Location = New System.Drawing.Point(499, 183)
        Me.selectorMostrarEmDolar.Name = "selectorMostrarEmDolar"
        Me.selectorMostrarEmDolar.Size = New System.Drawing.Size(237, 21)
        Me.selectorMostrarEmDolar.TabIndex = 225
        Me.selectorMostrarEmDolar.Text = "Mostrar Valor Em Dólar nas facturas"
        Me.selectorMostrarEmDolar.UseVisualStyleBackColor = True
        '
        'selectorPrevisualizarFacturinhaVenda
        '
        Me.selectorPrevisualizarFacturinhaVenda.AutoSize = True
        Me.selectorPrevisualizarFacturinhaVenda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPrevisualizarFacturinhaVenda.Location = New System.Drawing.Point(498, 157)
        Me.selectorPrevisualizarFacturinhaVenda.Name = "selectorPrevisualizarFacturinhaVenda"
        Me.selectorPrevisualizarFacturinhaVenda.Size = New System.Drawing.Size(238, 20)
        Me.selectorPrevisualizarFacturinhaVenda.TabIndex = 224
        Me.selectorPrevisualizarFacturinhaVenda.Text = "Previsualizar as Facturas AG ao imprimir"
        Me.selectorPrevisualizarFacturinhaVenda.UseVisualStyleBackColor = True
        '
        'selectorUsarLeitor
        '
        Me.selectorUsarLeitor.AutoSize = True
        Me.selectorUsarLeitor.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorUsarLeitor.Location = New System.Drawing.Point(498, 14)
        Me.selectorUsarLeitor.Name = "selectorUsarLeitor"
        Me.selectorUsarLeitor.Size = New System.Drawing.Size(192, 20)
        Me.selectorUsarLeitor.TabIndex = 223
        Me.selectorUsarLeitor.Text = "Usar leitor de Côdigo de Barras"
        Me.selectorUsarLeitor.UseVisualStyleBackColor = True
        '
        'selectorUsarCodigoManual
        '
        Me.selectorUsarCodigoManual.AutoSize = True
        Me.selectorUsarCodigoManual.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorUsarCodigoManual.Location = New System.Drawing.Point(498, 40)
        Me.selectorUsarCodigoManual.Name = "selectorUsarCodigoManual"
        Me.selectorUsarCodigoManual.Size = New System.Drawing.Size(243, 20)
        Me.selectorUsarCodigoManual.TabIndex = 222
        Me.selectorUsarCodigoManual.Text = "Usar cum côdigo manual para Produtos"
        Me.selectorUsarCodigoManual.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(168, 251)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(180, 17)
        Me.LinkLabel1.TabIndex = 221
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Gerir categorias de produtos"
        '
        'botaoGerir
        '
        Me.botaoGerir.AutoSize = True
        Me.botaoGerir.Location = New System.Drawing.Point(168, 290)
        Me.botaoGerir.Name = "botaoGerir"
        Me.botaoGerir.Size = New System.Drawing.Size(173, 17)
        Me.botaoGerir.TabIndex = 220
        Me.botaoGerir.TabStop = True
        Me.botaoGerir.Text = "Gerir formas de pagamento"
        '
        'comboSimplicidade
        '
        Me.comboSimplicidade.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboSimplicidade.FormattingEnabled = True
        Me.comboSimplicidade.Items.AddRange(New Object() {"Completo", "Simples", "Muito Simples"})
        Me.comboSimplicidade.Location = New System.Drawing.Point(231, 192)
        Me.comboSimplicidade.Name = "comboSimplicidade"
        Me.comboSimplicidade.Size = New System.Drawing.Size(213, 24)
        Me.comboSimplicidade.TabIndex = 210
        Me.comboSimplicidade.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(212, 25)
        Me.Label8.TabIndex = 211
        Me.Label8.Text = "Nível de simplicidade:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'selectorDescontoComercialNoCaixa
        '
        Me.selectorDescontoComercialNoCaixa.AutoSize = True
        Me.selectorDescontoComercialNoCaixa.Location = New System.Drawing.Point(644, 384)
        Me.selectorDescontoComercialNoCaixa.Name = "selectorDescontoComercialNoCaixa"
        Me.selectorDescontoComercialNoCaixa.Size = New System.Drawing.Size(346, 21)
        Me.selectorDescontoComercialNoCaixa.TabIndex = 209
        Me.selectorDescontoComercialNoCaixa.Text = "O CAIXA pode fazer desconto comercial DEPRECIADO"
        Me.selectorDescontoComercialNoCaixa.UseVisualStyleBackColor = True
        Me.selectorDescontoComercialNoCaixa.Visible = False
        '
        'selectorPrevisualizarFacturaVenda
        '
        Me.selectorPrevisualizarFacturaVenda.AutoSize = True
        Me.selectorPrevisualizarFacturaVenda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPrevisualizarFacturaVenda.Location = New System.Drawing.Point(498, 131)
        Me.selectorPrevisualizarFacturaVenda.Name = "selectorPrevisualizarFacturaVenda"
        Me.selectorPrevisualizarFacturaVenda.Size = New System.Drawing.Size(234, 20)
        Me.selectorPrevisualizarFacturaVenda.TabIndex = 206
        Me.selectorPrevisualizarFacturaVenda.Text = "Previsualizar as Facturas A4 ao imprimir"
        Me.selectorPrevisualizarFacturaVenda.UseVisualStyleBackColor = True
        '
        'selectorDescontoFimEncomenda
        '
        Me.selectorDescontoFimEncomenda.AutoSize = True
        Me.selectorDescontoFimEncomenda.Location = New System.Drawing.Point(205, 384)
        Me.selectorDescontoFimEncomenda.Name = "selectorDescontoFimEncomenda"
        Me.selectorDescontoFimEncomenda.Size = New System.Drawing.Size(255, 21)
        Me.selectorDescontoFimEncomenda.TabIndex = 208
        Me.selectorDescontoFimEncomenda.Text = "Encomenda: Permitir desconto no final"
        Me.selectorDescontoFimEncomenda.UseVisualStyleBackColor = True
        Me.selectorDescontoFimEncomenda.Visible = False
        '
        'selectorDescontoInicioEncomenda
        '
        Me.selectorDescontoInicioEncomenda.AutoSize = True
        Me.selectorDescontoInicioEncomenda.Location = New System.Drawing.Point(198, 423)
        Me.selectorDescontoInicioEncomenda.Name = "selectorDescontoInicioEncomenda"
        Me.selectorDescontoInicioEncomenda.Size = New System.Drawing.Size(262, 21)
        Me.selectorDescontoInicioEncomenda.TabIndex = 207
        Me.selectorDescontoInicioEncomenda.Text = "Encomenda: Permitir desconto no início"
        Me.selectorDescontoInicioEncomenda.UseVisualStyleBackColor = True
        Me.selectorDescontoInicioEncomenda.Visible = False
        '
        'selectorUsarLimiteMinimo
        '
        Me.selectorUsarLimiteMinimo.AutoSize = True
        Me.selectorUsarLimiteMinimo.Location = New System.Drawing.Point(498, 104)
        Me.selectorUsarLimiteMinimo.Name = "selectorUsarLimiteMinimo"
        Me.selectorUsarLimiteMinimo.Size = New System.Drawing.Size(208, 21)
        Me.selectorUsarLimiteMinimo.TabIndex = 205
        Me.selectorUsarLimiteMinimo.Text = "Usar Limite mínimo de estoque"
        Me.selectorUsarLimiteMinimo.UseVisualStyleBackColor = True
        '
        'selectorUsarLimiteMaximo
        '
        Me.selectorUsarLimiteMaximo.AutoSize = True
        Me.selectorUsarLimiteMaximo.Location = New System.Drawing.Point(498, 72)
        Me.selectorUsarLimiteMaximo.Name = "selectorUsarLimiteMaximo"
        Me.selectorUsarLimiteMaximo.Size = New System.Drawing.Size(210, 21)
        Me.selectorUsarLimiteMaximo.TabIndex = 204
        Me.selectorUsarLimiteMaximo.Text = "Usar Limite máximo de Estoque"
        Me.selectorUsarLimiteMaximo.UseVisualStyleBackColor = True
        '
        'ComboLadoDoPainel
        '
        Me.ComboLadoDoPainel.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboLadoDoPainel.FormattingEnabled = True
        Me.ComboLadoDoPainel.Items.AddRange(New Object() {"Esquerdo", "Direito", "Aleatório"})
        Me.ComboLadoDoPainel.Location = New System.Drawing.Point(231, 42)
        Me.ComboLadoDoPainel.Name = "ComboLadoDoPainel"
        Me.ComboLadoDoPainel.Size = New System.Drawing.Size(168, 24)
        Me.ComboLadoDoPainel.TabIndex = 203
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(212, 25)
        Me.Label13.TabIndex = 202
        Me.Label13.Text = "Lado do Painel na Venda:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(370, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 22)
        Me.Label1.TabIndex = 199
        Me.Label1.Text = "dias"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 133)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(212, 29)
        Me.Label15.TabIndex = 198
        Me.Label15.Text = "Níveis de categoria:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNiveisDeCategorias
        '
        Me.textoNiveisDeCategorias.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNiveisDeCategorias.Location = New System.Drawing.Point(231, 137)
        Me.textoNiveisDeCategorias.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.textoNiveisDeCategorias.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.textoNiveisDeCategorias.Name = "textoNiveisDeCategorias"
        Me.textoNiveisDeCategorias.Size = New System.Drawing.Size(168, 21)
        Me.textoNiveisDeCategorias.TabIndex = 197
        Me.textoNiveisDeCategorias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoNiveisDeCategorias.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(212, 22)
        Me.Label4.TabIndex = 196
        Me.Label4.Text = "Alerta de vencimento dos Produtos:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTempoDeAlertaDoVencimento
        '
        Me.textoTempoDeAlertaDoVencimento.Location = New System.Drawing.Point(231, 163)
        Me.textoTempoDeAlertaDoVencimento.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.textoTempoDeAlertaDoVencimento.Name = "textoTempoDeAlertaDoVencimento"
        Me.textoTempoDeAlertaDoVencimento.Size = New System.Drawing.Size(133, 22)
        Me.textoTempoDeAlertaDoVencimento.TabIndex = 195
        Me.textoTempoDeAlertaDoVencimento.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'textoNumProdNoMenu
        '
        Me.textoNumProdNoMenu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoNumProdNoMenu.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumProdNoMenu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoNumProdNoMenu.HintForeColor = System.Drawing.Color.Empty
        Me.textoNumProdNoMenu.HintText = ""
        Me.textoNumProdNoMenu.isPassword = False
        Me.textoNumProdNoMenu.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoNumProdNoMenu.LineIdleColor = System.Drawing.Color.Gray
        Me.textoNumProdNoMenu.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoNumProdNoMenu.LineThickness = 1
        Me.textoNumProdNoMenu.Location = New System.Drawing.Point(231, 105)
        Me.textoNumProdNoMenu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoNumProdNoMenu.Name = "textoNumProdNoMenu"
        Me.textoNumProdNoMenu.Size = New System.Drawing.Size(179, 24)
        Me.textoNumProdNoMenu.TabIndex = 194
        Me.textoNumProdNoMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 105)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(212, 22)
        Me.Label11.TabIndex = 193
        Me.Label11.Text = "Nº de produtos no menu:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNumVendasNoMenu
        '
        Me.textoNumVendasNoMenu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoNumVendasNoMenu.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumVendasNoMenu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoNumVendasNoMenu.HintForeColor = System.Drawing.Color.Empty
        Me.textoNumVendasNoMenu.HintText = ""
        Me.textoNumVendasNoMenu.isPassword = False
        Me.textoNumVendasNoMenu.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoNumVendasNoMenu.LineIdleColor = System.Drawing.Color.Gray
        Me.textoNumVendasNoMenu.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoNumVendasNoMenu.LineThickness = 1
        Me.textoNumVendasNoMenu.Location = New System.Drawing.Point(231, 74)
        Me.textoNumVendasNoMenu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoNumVendasNoMenu.Name = "textoNumVendasNoMenu"
        Me.textoNumVendasNoMenu.Size = New System.Drawing.Size(179, 24)
        Me.textoNumVendasNoMenu.TabIndex = 192
        Me.textoNumVendasNoMenu.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(212, 23)
        Me.Label10.TabIndex = 191
        Me.Label10.Text = "Nº de vendas no menu:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.painelVariaveisAGT)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1043, 585)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Nº de CÓPIAS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'painelVariaveisAGT
        '
        Me.painelVariaveisAGT.BackColor = System.Drawing.Color.White
        Me.painelVariaveisAGT.Controls.Add(Me.TextoCopiasDaNotaCobranca)
        Me.painelVariaveisAGT.Controls.Add(Me.Label31)
        Me.painelVariaveisAGT.Controls.Add(Me.TextoCopiasDoRecibo)
        Me.painelVariaveisAGT.Controls.Add(Me.Label26)
        Me.painelVariaveisAGT.Controls.Add(Me.TextoCopiasDaProForma)
        Me.painelVariaveisAGT.Controls.Add(Me.Label23)
        Me.painelVariaveisAGT.Controls.Add(Me.TextoCopiasDaNCND)
        Me.painelVariaveisAGT.Controls.Add(Me.Label17)
        Me.painelVariaveisAGT.Controls.Add(Me.TextoCopiasDaEncomenda)
        Me.painelVariaveisAGT.Controls.Add(Me.Label14)
        Me.painelVariaveisAGT.Controls.Add(Me.TextoCopiasDaFactura)
        Me.painelVariaveisAGT.Controls.Add(Me.Label16)
        Me.painelVariaveisAGT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelVariaveisAGT.Location = New System.Drawing.Point(3, 3)
        Me.painelVariaveisAGT.Name = "painelVariaveisAGT"
        Me.painelVariaveisAGT.Size = New System.Drawing.Size(1037, 579)
        Me.painelVariaveisAGT.TabIndex = 1
        '
        'TextoCopiasDaNotaCobranca
        '
        Me.TextoCopiasDaNotaCobranca.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCopiasDaNotaCobranca.Location = New System.Drawing.Point(162, 90)
        Me.TextoCopiasDaNotaCobranca.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.TextoCopiasDaNotaCobranca.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextoCopiasDaNotaCobranca.Name = "TextoCopiasDaNotaCobranca"
        Me.TextoCopiasDaNotaCobranca.Size = New System.Drawing.Size(65, 22)
        Me.TextoCopiasDaNotaCobranca.TabIndex = 248
        Me.TextoCopiasDaNotaCobranca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextoCopiasDaNotaCobranca.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 90)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(148, 22)
        Me.Label31.TabIndex = 247
        Me.Label31.Text = "Nota de cobrança:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextoCopiasDoRecibo
        '
        Me.TextoCopiasDoRecibo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCopiasDoRecibo.Location = New System.Drawing.Point(162, 146)
        Me.TextoCopiasDoRecibo.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.TextoCopiasDoRecibo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextoCopiasDoRecibo.Name = "TextoCopiasDoRecibo"
        Me.TextoCopiasDoRecibo.Size = New System.Drawing.Size(65, 22)
        Me.TextoCopiasDoRecibo.TabIndex = 246
        Me.TextoCopiasDoRecibo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextoCopiasDoRecibo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 146)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(148, 22)
        Me.Label26.TabIndex = 245
        Me.Label26.Text = "ReciboS de pagamento:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextoCopiasDaProForma
        '
        Me.TextoCopiasDaProForma.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCopiasDaProForma.Location = New System.Drawing.Point(162, 118)
        Me.TextoCopiasDaProForma.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.TextoCopiasDaProForma.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextoCopiasDaProForma.Name = "TextoCopiasDaProForma"
        Me.TextoCopiasDaProForma.Size = New System.Drawing.Size(65, 22)
        Me.TextoCopiasDaProForma.TabIndex = 244
        Me.TextoCopiasDaProForma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextoCopiasDaProForma.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 118)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(148, 22)
        Me.Label23.TabIndex = 243
        Me.Label23.Text = "Facturas Pró-forma:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextoCopiasDaNCND
        '
        Me.TextoCopiasDaNCND.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCopiasDaNCND.Location = New System.Drawing.Point(162, 62)
        Me.TextoCopiasDaNCND.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.TextoCopiasDaNCND.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextoCopiasDaNCND.Name = "TextoCopiasDaNCND"
        Me.TextoCopiasDaNCND.Size = New System.Drawing.Size(65, 22)
        Me.TextoCopiasDaNCND.TabIndex = 242
        Me.TextoCopiasDaNCND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextoCopiasDaNCND.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(148, 22)
        Me.Label17.TabIndex = 241
        Me.Label17.Text = "Notas de Cédito/Débito:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextoCopiasDaEncomenda
        '
        Me.TextoCopiasDaEncomenda.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCopiasDaEncomenda.Location = New System.Drawing.Point(162, 34)
        Me.TextoCopiasDaEncomenda.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.TextoCopiasDaEncomenda.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextoCopiasDaEncomenda.Name = "TextoCopiasDaEncomenda"
        Me.TextoCopiasDaEncomenda.Size = New System.Drawing.Size(65, 22)
        Me.TextoCopiasDaEncomenda.TabIndex = 240
        Me.TextoCopiasDaEncomenda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextoCopiasDaEncomenda.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 22)
        Me.Label14.TabIndex = 239
        Me.Label14.Text = "Nota de encomenda:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextoCopiasDaFactura
        '
        Me.TextoCopiasDaFactura.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCopiasDaFactura.Location = New System.Drawing.Point(162, 6)
        Me.TextoCopiasDaFactura.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.TextoCopiasDaFactura.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextoCopiasDaFactura.Name = "TextoCopiasDaFactura"
        Me.TextoCopiasDaFactura.Size = New System.Drawing.Size(65, 22)
        Me.TextoCopiasDaFactura.TabIndex = 238
        Me.TextoCopiasDaFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextoCopiasDaFactura.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(148, 22)
        Me.Label16.TabIndex = 237
        Me.Label16.Text = "Facuras & FactRecibo:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.comboOutrosRecibos)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1043, 585)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Outras definições"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'comboOutrosRecibos
        '
        Me.comboOutrosRecibos.Enabled = False
        Me.comboOutrosRecibos.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboOutrosRecibos.FormattingEnabled = True
        Me.comboOutrosRecibos.Items.AddRange(New Object() {"OR01", "OR02"})
        Me.comboOutrosRecibos.Location = New System.Drawing.Point(163, 16)
        Me.comboOutrosRecibos.Name = "comboOutrosRecibos"
        Me.comboOutrosRecibos.Size = New System.Drawing.Size(110, 25)
        Me.comboOutrosRecibos.TabIndex = 229
        Me.comboOutrosRecibos.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Enabled = False
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(35, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 25)
        Me.Label9.TabIndex = 228
        Me.Label9.Text = "Outros recibos"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'paginaDefinicoesDeServico
        '
        Me.paginaDefinicoesDeServico.Controls.Add(Me.Panel2)
        Me.paginaDefinicoesDeServico.Location = New System.Drawing.Point(4, 27)
        Me.paginaDefinicoesDeServico.Name = "paginaDefinicoesDeServico"
        Me.paginaDefinicoesDeServico.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaDefinicoesDeServico.Size = New System.Drawing.Size(1043, 585)
        Me.paginaDefinicoesDeServico.TabIndex = 4
        Me.paginaDefinicoesDeServico.Text = "Serviços"
        Me.paginaDefinicoesDeServico.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1037, 579)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox11.Controls.Add(Me.selectorObrigarDescricao)
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.comboNomrDaProforma)
        Me.GroupBox11.Controls.Add(Me.Label36)
        Me.GroupBox11.Controls.Add(Me.comboAreasDeServico)
        Me.GroupBox11.Controls.Add(Me.textoPrefixoDaFacturaProforma)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.textoPrefixoDaFacturaNormal)
        Me.GroupBox11.Controls.Add(Me.Label38)
        Me.GroupBox11.Controls.Add(Me.selectorPrecoEstatico)
        Me.GroupBox11.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(13, 23)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(538, 349)
        Me.GroupBox11.TabIndex = 225
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Outras Definições"
        '
        'selectorObrigarDescricao
        '
        Me.selectorObrigarDescricao.AutoSize = True
        Me.selectorObrigarDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorObrigarDescricao.Location = New System.Drawing.Point(19, 108)
        Me.selectorObrigarDescricao.Name = "selectorObrigarDescricao"
        Me.selectorObrigarDescricao.Size = New System.Drawing.Size(337, 20)
        Me.selectorObrigarDescricao.TabIndex = 179
        Me.selectorObrigarDescricao.Text = "Obrigar descrição do produto, ao adicionar no cexto"
        Me.selectorObrigarDescricao.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(13, 56)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(246, 29)
        Me.Label39.TabIndex = 178
        Me.Label39.Text = "Nome da Pró-forma de serviços:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboNomrDaProforma
        '
        Me.comboNomrDaProforma.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNomrDaProforma.FormattingEnabled = True
        Me.comboNomrDaProforma.Items.AddRange(New Object() {"Pró-Forma", "Orçamento"})
        Me.comboNomrDaProforma.Location = New System.Drawing.Point(265, 56)
        Me.comboNomrDaProforma.Name = "comboNomrDaProforma"
        Me.comboNomrDaProforma.Size = New System.Drawing.Size(197, 29)
        Me.comboNomrDaProforma.TabIndex = 177
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(13, 245)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(154, 22)
        Me.Label36.TabIndex = 175
        Me.Label36.Text = "Área de servíços:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.Visible = False
        '
        'comboAreasDeServico
        '
        Me.comboAreasDeServico.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAreasDeServico.FormattingEnabled = True
        Me.comboAreasDeServico.Items.AddRange(New Object() {"Oficina", "Lavandaria", "Diversas"})
        Me.comboAreasDeServico.Location = New System.Drawing.Point(173, 244)
        Me.comboAreasDeServico.Name = "comboAreasDeServico"
        Me.comboAreasDeServico.Size = New System.Drawing.Size(197, 29)
        Me.comboAreasDeServico.TabIndex = 176
        Me.comboAreasDeServico.Visible = False
        '
        'textoPrefixoDaFacturaProforma
        '
        Me.textoPrefixoDaFacturaProforma.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoPrefixoDaFacturaProforma.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrefixoDaFacturaProforma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoPrefixoDaFacturaProforma.HintForeColor = System.Drawing.Color.Empty
        Me.textoPrefixoDaFacturaProforma.HintText = ""
        Me.textoPrefixoDaFacturaProforma.isPassword = False
        Me.textoPrefixoDaFacturaProforma.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoPrefixoDaFacturaProforma.LineIdleColor = System.Drawing.Color.Gray
        Me.textoPrefixoDaFacturaProforma.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoPrefixoDaFacturaProforma.LineThickness = 1
        Me.textoPrefixoDaFacturaProforma.Location = New System.Drawing.Point(267, 207)
        Me.textoPrefixoDaFacturaProforma.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoPrefixoDaFacturaProforma.Name = "textoPrefixoDaFacturaProforma"
        Me.textoPrefixoDaFacturaProforma.Size = New System.Drawing.Size(86, 29)
        Me.textoPrefixoDaFacturaProforma.TabIndex = 173
        Me.textoPrefixoDaFacturaProforma.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.textoPrefixoDaFacturaProforma.Visible = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 207)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(232, 29)
        Me.Label37.TabIndex = 172
        Me.Label37.Text = "Prefixo da facura pré-forma:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.Visible = False
        '
        'textoPrefixoDaFacturaNormal
        '
        Me.textoPrefixoDaFacturaNormal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoPrefixoDaFacturaNormal.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrefixoDaFacturaNormal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoPrefixoDaFacturaNormal.HintForeColor = System.Drawing.Color.Empty
        Me.textoPrefixoDaFacturaNormal.HintText = ""
        Me.textoPrefixoDaFacturaNormal.isPassword = False
        Me.textoPrefixoDaFacturaNormal.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoPrefixoDaFacturaNormal.LineIdleColor = System.Drawing.Color.Gray
        Me.textoPrefixoDaFacturaNormal.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoPrefixoDaFacturaNormal.LineThickness = 1
        Me.textoPrefixoDaFacturaNormal.Location = New System.Drawing.Point(267, 168)
        Me.textoPrefixoDaFacturaNormal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoPrefixoDaFacturaNormal.Name = "textoPrefixoDaFacturaNormal"
        Me.textoPrefixoDaFacturaNormal.Size = New System.Drawing.Size(86, 29)
        Me.textoPrefixoDaFacturaNormal.TabIndex = 171
        Me.textoPrefixoDaFacturaNormal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.textoPrefixoDaFacturaNormal.Visible = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(15, 168)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(232, 29)
        Me.Label38.TabIndex = 170
        Me.Label38.Text = "Prefixo da factura normal:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.Visible = False
        '
        'selectorPrecoEstatico
        '
        Me.selectorPrecoEstatico.AutoSize = True
        Me.selectorPrecoEstatico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPrecoEstatico.Location = New System.Drawing.Point(19, 20)
        Me.selectorPrecoEstatico.Name = "selectorPrecoEstatico"
        Me.selectorPrecoEstatico.Size = New System.Drawing.Size(220, 20)
        Me.selectorPrecoEstatico.TabIndex = 169
        Me.selectorPrecoEstatico.Text = "Cada servíço tem preço estático"
        Me.selectorPrecoEstatico.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CarrinhoDeComprasA24.png")
        Me.ImageList1.Images.SetKeyName(1, "FacturaA24.png")
        '
        'FzConfigVendas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelCasa)
        Me.Name = "FzConfigVendas"
        Me.Size = New System.Drawing.Size(1051, 673)
        Me.panelSala.ResumeLayout(False)
        Me.panelCasa.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaModFactura.ResumeLayout(False)
        Me.contentorDocumentosDeVenda.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.paginaVariaveisGerais.ResumeLayout(False)
        Me.contentorVendaGeral.ResumeLayout(False)
        Me.contentorVendaGeral.PerformLayout()
        CType(Me.textoNiveisDeCategorias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textoTempoDeAlertaDoVencimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.painelVariaveisAGT.ResumeLayout(False)
        CType(Me.TextoCopiasDaNotaCobranca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextoCopiasDoRecibo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextoCopiasDaProForma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextoCopiasDaNCND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextoCopiasDaEncomenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextoCopiasDaFactura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.paginaDefinicoesDeServico.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
