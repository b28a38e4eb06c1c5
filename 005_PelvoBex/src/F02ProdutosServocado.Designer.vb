Partial Class F02ProdutosServocado
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento se seguir é necessário para o Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique utilizando o editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F02ProdutosServocado))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaBase = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.validaGarantia = New System.Windows.Forms.Label()
        Me.textoTempoDeGarantia = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel39 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsarCodigoManual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoManualValido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeExpira = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel36 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeBarcodeEmDia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCodigoManual = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.validaNome = New System.Windows.Forms.Label()
        Me.validaPrecoDeCompra = New System.Windows.Forms.Label()
        Me.validaMotivoDeIsencao = New System.Windows.Forms.Label()
        Me.validaTipoDeImposto = New System.Windows.Forms.Label()
        Me.validaCategoria = New System.Windows.Forms.Label()
        Me.imagemValidaNome = New System.Windows.Forms.PictureBox()
        Me.textoPrecoDeCompra1 = New System.Windows.Forms.TextBox()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.legendaMotivoDeIsencao = New System.Windows.Forms.Label()
        Me.comboMotivoIsencao = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.comboImposto = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.botaoNovaMicroCategoria = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboMicroCategoria = New System.Windows.Forms.ComboBox()
        Me.paginaAlerta = New System.Windows.Forms.TabPage()
        Me.paginaOutros = New System.Windows.Forms.TabPage()
        Me.paginaDesconto = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LegendaValidacao = New System.Windows.Forms.Label()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tempoNomeProduto = New System.Windows.Forms.Timer(Me.components)
        Me.comboCategoriaIPU = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.textoTaxaIPU = New System.Windows.Forms.TextBox()
        Me.selectorPossuiIPU = New System.Windows.Forms.CheckBox()
        Me.selectorRetencaoNaFonte = New System.Windows.Forms.CheckBox()
        Me.textoTaxaRetencaoNaFonte = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaBase.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.rodape5.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.rodape1.SuspendLayout()
        CType(Me.imagemValidaNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoNovaMicroCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paginaDesconto.SuspendLayout()
        Me.Panel6.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(784, 313)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 40)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(784, 251)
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
        Me.TabControl1.Size = New System.Drawing.Size(784, 251)
        Me.TabControl1.TabIndex = 246
        '
        'paginaBase
        '
        Me.paginaBase.Controls.Add(Me.Panel5)
        Me.paginaBase.ImageIndex = 0
        Me.paginaBase.Location = New System.Drawing.Point(4, 32)
        Me.paginaBase.Name = "paginaBase"
        Me.paginaBase.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaBase.Size = New System.Drawing.Size(776, 215)
        Me.paginaBase.TabIndex = 0
        Me.paginaBase.Text = "INFORMAÇÃO GERAL"
        Me.paginaBase.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.validaGarantia)
        Me.Panel5.Controls.Add(Me.textoTempoDeGarantia)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.rodape5)
        Me.Panel5.Controls.Add(Me.rodape4)
        Me.Panel5.Controls.Add(Me.rodape2)
        Me.Panel5.Controls.Add(Me.rodape3)
        Me.Panel5.Controls.Add(Me.rodape1)
        Me.Panel5.Controls.Add(Me.validaNome)
        Me.Panel5.Controls.Add(Me.validaPrecoDeCompra)
        Me.Panel5.Controls.Add(Me.validaMotivoDeIsencao)
        Me.Panel5.Controls.Add(Me.validaTipoDeImposto)
        Me.Panel5.Controls.Add(Me.validaCategoria)
        Me.Panel5.Controls.Add(Me.imagemValidaNome)
        Me.Panel5.Controls.Add(Me.textoPrecoDeCompra1)
        Me.Panel5.Controls.Add(Me.textoDesignacao)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.legendaMotivoDeIsencao)
        Me.Panel5.Controls.Add(Me.comboMotivoIsencao)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.comboImposto)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.botaoNovaMicroCategoria)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.comboMicroCategoria)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(770, 209)
        Me.Panel5.TabIndex = 0
        '
        'validaGarantia
        '
        Me.validaGarantia.BackColor = System.Drawing.Color.Transparent
        Me.validaGarantia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGarantia.ForeColor = System.Drawing.Color.Red
        Me.validaGarantia.Location = New System.Drawing.Point(396, 165)
        Me.validaGarantia.Name = "validaGarantia"
        Me.validaGarantia.Size = New System.Drawing.Size(42, 23)
        Me.validaGarantia.TabIndex = 425
        Me.validaGarantia.Text = "**"
        Me.validaGarantia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.validaGarantia.Visible = False
        '
        'textoTempoDeGarantia
        '
        Me.textoTempoDeGarantia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoDeGarantia.Location = New System.Drawing.Point(176, 165)
        Me.textoTempoDeGarantia.Name = "textoTempoDeGarantia"
        Me.textoTempoDeGarantia.Size = New System.Drawing.Size(210, 23)
        Me.textoTempoDeGarantia.TabIndex = 423
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 23)
        Me.Label6.TabIndex = 424
        Me.Label6.Text = "TEMPO DE GARANTIA:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rodape5
        '
        Me.rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel39, Me.rodapeUsarCodigoManual, Me.ToolStripStatusLabel20, Me.rodapeCodigoManualValido, Me.ToolStripStatusLabel21, Me.rodapeExpira, Me.ToolStripStatusLabel36, Me.rodapeBarcodeEmDia, Me.ToolStripStatusLabel4, Me.textoCodigoManual})
        Me.rodape5.Location = New System.Drawing.Point(0, 470)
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
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(66, 17)
        Me.ToolStripStatusLabel4.Text = "Id Manual: "
        '
        'textoCodigoManual
        '
        Me.textoCodigoManual.Name = "textoCodigoManual"
        Me.textoCodigoManual.Size = New System.Drawing.Size(13, 17)
        Me.textoCodigoManual.Text = "0"
        '
        'rodape4
        '
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.ToolStripStatusLabel15, Me.ToolStripStatusLabel16, Me.ToolStripStatusLabel17, Me.ToolStripStatusLabel18, Me.ToolStripStatusLabel19, Me.ToolStripStatusLabel5, Me.rodapeUsarLeitor, Me.ToolStripStatusLabel3, Me.rodapeUsarLimiteMaximo})
        Me.rodape4.Location = New System.Drawing.Point(0, 470)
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
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel29, Me.rodapeCodigoImpostoSige, Me.ToolStripStatusLabel27, Me.rodapeCodigoImpostoAGT, Me.ToolStripStatusLabel11, Me.rodapeCodigoCategoriaImposto, Me.ToolStripStatusLabel26, Me.rodapeNomeMotivo, Me.ToolStripStatusLabel23, Me.rodapeTaxaImposto, Me.ToolStripStatusLabel7, Me.rodapeCidgoMotivo, Me.ToolStripStatusLabel28, Me.rodapeInalteravel})
        Me.rodape2.Location = New System.Drawing.Point(0, 470)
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
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel22, Me.rodapePrecoDeCompra, Me.ToolStripStatusLabel13, Me.rodapeMargemDeLucro, Me.ToolStripStatusLabel2, Me.rodapeValorAcrescentado, Me.ToolStripStatusLabel30, Me.rodapePrecoSemDescontoSemIva, Me.ToolStripStatusLabel33, Me.rodapeDesconto, Me.ToolStripStatusLabel32, Me.rodapeDescontoUnidade, Me.ToolStripStatusLabel35, Me.rodapeDescontoReal, Me.ToolStripStatusLabel31, Me.rodapePrecoComDescontoSemIva, Me.ToolStripStatusLabel24, Me.rodapeIVA, Me.ToolStripStatusLabel12, Me.rodapePrecoComDescontoComIva})
        Me.rodape3.Location = New System.Drawing.Point(0, 470)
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
        'rodape1
        '
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel6, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel1, Me.rodapeCaminhoDaFoto, Me.ToolStripStatusLabel10, Me.rodapeNomeCriterio, Me.ToolStripStatusLabel8, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel9, Me.rodapeCodigoCriterio, Me.ToolStripStatusLabel25, Me.rodapeValeIva, Me.ToolStripStatusLabel34, Me.rodapeNomeDoImposto})
        Me.rodape1.Location = New System.Drawing.Point(0, 470)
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
        Me.rodapeNomeDoImposto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNomeDoImposto.Text = "Vazio"
        '
        'validaNome
        '
        Me.validaNome.BackColor = System.Drawing.Color.Transparent
        Me.validaNome.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNome.ForeColor = System.Drawing.Color.Red
        Me.validaNome.Location = New System.Drawing.Point(722, 14)
        Me.validaNome.Name = "validaNome"
        Me.validaNome.Size = New System.Drawing.Size(42, 23)
        Me.validaNome.TabIndex = 399
        Me.validaNome.Text = "**"
        Me.validaNome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaPrecoDeCompra
        '
        Me.validaPrecoDeCompra.BackColor = System.Drawing.Color.Transparent
        Me.validaPrecoDeCompra.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPrecoDeCompra.ForeColor = System.Drawing.Color.Red
        Me.validaPrecoDeCompra.Location = New System.Drawing.Point(445, 137)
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
        Me.validaMotivoDeIsencao.Location = New System.Drawing.Point(688, 107)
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
        Me.validaTipoDeImposto.Location = New System.Drawing.Point(688, 76)
        Me.validaTipoDeImposto.Name = "validaTipoDeImposto"
        Me.validaTipoDeImposto.Size = New System.Drawing.Size(42, 23)
        Me.validaTipoDeImposto.TabIndex = 395
        Me.validaTipoDeImposto.Text = "**"
        Me.validaTipoDeImposto.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'validaCategoria
        '
        Me.validaCategoria.BackColor = System.Drawing.Color.Transparent
        Me.validaCategoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCategoria.ForeColor = System.Drawing.Color.Red
        Me.validaCategoria.Location = New System.Drawing.Point(722, 45)
        Me.validaCategoria.Name = "validaCategoria"
        Me.validaCategoria.Size = New System.Drawing.Size(42, 23)
        Me.validaCategoria.TabIndex = 392
        Me.validaCategoria.Text = "**"
        Me.validaCategoria.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'imagemValidaNome
        '
        Me.imagemValidaNome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imagemValidaNome.Image = CType(resources.GetObject("imagemValidaNome.Image"), System.Drawing.Image)
        Me.imagemValidaNome.Location = New System.Drawing.Point(690, 14)
        Me.imagemValidaNome.Name = "imagemValidaNome"
        Me.imagemValidaNome.Size = New System.Drawing.Size(26, 23)
        Me.imagemValidaNome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemValidaNome.TabIndex = 388
        Me.imagemValidaNome.TabStop = False
        Me.imagemValidaNome.Visible = False
        '
        'textoPrecoDeCompra1
        '
        Me.textoPrecoDeCompra1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoDeCompra1.Location = New System.Drawing.Point(176, 136)
        Me.textoPrecoDeCompra1.Name = "textoPrecoDeCompra1"
        Me.textoPrecoDeCompra1.Size = New System.Drawing.Size(210, 23)
        Me.textoPrecoDeCompra1.TabIndex = 8
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(177, 14)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(507, 23)
        Me.textoDesignacao.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(392, 136)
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
        Me.legendaMotivoDeIsencao.Location = New System.Drawing.Point(4, 105)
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
        Me.comboMotivoIsencao.Location = New System.Drawing.Point(177, 105)
        Me.comboMotivoIsencao.Name = "comboMotivoIsencao"
        Me.comboMotivoIsencao.Size = New System.Drawing.Size(505, 25)
        Me.comboMotivoIsencao.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 74)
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
        Me.comboImposto.Location = New System.Drawing.Point(177, 74)
        Me.comboImposto.Name = "comboImposto"
        Me.comboImposto.Size = New System.Drawing.Size(505, 25)
        Me.comboImposto.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(166, 23)
        Me.Label8.TabIndex = 350
        Me.Label8.Text = "PREÇO DO SERVIÇO:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoNovaMicroCategoria
        '
        Me.botaoNovaMicroCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovaMicroCategoria.Image = CType(resources.GetObject("botaoNovaMicroCategoria.Image"), System.Drawing.Image)
        Me.botaoNovaMicroCategoria.Location = New System.Drawing.Point(690, 43)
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
        Me.Label14.Location = New System.Drawing.Point(4, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(167, 25)
        Me.Label14.TabIndex = 313
        Me.Label14.Text = "FAMÍLIA/CATEGORIA:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 14)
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
        Me.comboMicroCategoria.Location = New System.Drawing.Point(177, 43)
        Me.comboMicroCategoria.Name = "comboMicroCategoria"
        Me.comboMicroCategoria.Size = New System.Drawing.Size(507, 25)
        Me.comboMicroCategoria.TabIndex = 3
        '
        'paginaAlerta
        '
        Me.paginaAlerta.ImageIndex = 5
        Me.paginaAlerta.Location = New System.Drawing.Point(4, 32)
        Me.paginaAlerta.Name = "paginaAlerta"
        Me.paginaAlerta.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaAlerta.Size = New System.Drawing.Size(776, 215)
        Me.paginaAlerta.TabIndex = 2
        Me.paginaAlerta.Text = "EXISTÊNCIAS"
        Me.paginaAlerta.UseVisualStyleBackColor = True
        '
        'paginaOutros
        '
        Me.paginaOutros.BackColor = System.Drawing.Color.White
        Me.paginaOutros.ImageIndex = 4
        Me.paginaOutros.Location = New System.Drawing.Point(4, 32)
        Me.paginaOutros.Name = "paginaOutros"
        Me.paginaOutros.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaOutros.Size = New System.Drawing.Size(776, 215)
        Me.paginaOutros.TabIndex = 3
        Me.paginaOutros.Text = "MAIS INFORMAÇÕES"
        '
        'paginaDesconto
        '
        Me.paginaDesconto.Controls.Add(Me.Panel6)
        Me.paginaDesconto.Location = New System.Drawing.Point(4, 32)
        Me.paginaDesconto.Name = "paginaDesconto"
        Me.paginaDesconto.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaDesconto.Size = New System.Drawing.Size(776, 215)
        Me.paginaDesconto.TabIndex = 4
        Me.paginaDesconto.Text = "DESCONTO & PROMOÇÕES"
        Me.paginaDesconto.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.comboCategoriaIPU)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Controls.Add(Me.textoTaxaIPU)
        Me.Panel6.Controls.Add(Me.selectorPossuiIPU)
        Me.Panel6.Controls.Add(Me.selectorRetencaoNaFonte)
        Me.Panel6.Controls.Add(Me.textoTaxaRetencaoNaFonte)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(770, 209)
        Me.Panel6.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 291)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(784, 22)
        Me.Panel3.TabIndex = 1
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
        Me.Panel2.Size = New System.Drawing.Size(784, 40)
        Me.Panel2.TabIndex = 0
        '
        'LegendaValidacao
        '
        Me.LegendaValidacao.BackColor = System.Drawing.Color.Transparent
        Me.LegendaValidacao.Dock = System.Windows.Forms.DockStyle.Right
        Me.LegendaValidacao.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LegendaValidacao.ForeColor = System.Drawing.Color.Red
        Me.LegendaValidacao.Location = New System.Drawing.Point(219, 0)
        Me.LegendaValidacao.Name = "LegendaValidacao"
        Me.LegendaValidacao.Size = New System.Drawing.Size(565, 40)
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
        Me.botaoEditar.Location = New System.Drawing.Point(96, 4)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(112, 31)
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
        Me.botaoAdicionar.Location = New System.Drawing.Point(3, 4)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(87, 31)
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
        'comboCategoriaIPU
        '
        Me.comboCategoriaIPU.BackColor = System.Drawing.Color.White
        Me.comboCategoriaIPU.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCategoriaIPU.ForeColor = System.Drawing.Color.Black
        Me.comboCategoriaIPU.FormattingEnabled = True
        Me.comboCategoriaIPU.Items.AddRange(New Object() {"%", "KZ"})
        Me.comboCategoriaIPU.Location = New System.Drawing.Point(355, 125)
        Me.comboCategoriaIPU.Name = "comboCategoriaIPU"
        Me.comboCategoriaIPU.Size = New System.Drawing.Size(102, 25)
        Me.comboCategoriaIPU.TabIndex = 404
        Me.comboCategoriaIPU.Text = "%"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(134, 127)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(215, 23)
        Me.Label29.TabIndex = 405
        Me.Label29.Text = "Categoria IPU:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTaxaIPU
        '
        Me.textoTaxaIPU.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxaIPU.Location = New System.Drawing.Point(355, 96)
        Me.textoTaxaIPU.Name = "textoTaxaIPU"
        Me.textoTaxaIPU.Size = New System.Drawing.Size(86, 23)
        Me.textoTaxaIPU.TabIndex = 403
        Me.textoTaxaIPU.Text = "0"
        Me.textoTaxaIPU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'selectorPossuiIPU
        '
        Me.selectorPossuiIPU.AutoSize = True
        Me.selectorPossuiIPU.BackColor = System.Drawing.Color.Gainsboro
        Me.selectorPossuiIPU.Location = New System.Drawing.Point(134, 98)
        Me.selectorPossuiIPU.Name = "selectorPossuiIPU"
        Me.selectorPossuiIPU.Size = New System.Drawing.Size(215, 21)
        Me.selectorPossuiIPU.TabIndex = 402
        Me.selectorPossuiIPU.Text = "Sujeito à retenção na fonte (%):"
        Me.selectorPossuiIPU.UseVisualStyleBackColor = False
        '
        'selectorRetencaoNaFonte
        '
        Me.selectorRetencaoNaFonte.AutoSize = True
        Me.selectorRetencaoNaFonte.BackColor = System.Drawing.Color.Gainsboro
        Me.selectorRetencaoNaFonte.Location = New System.Drawing.Point(134, 56)
        Me.selectorRetencaoNaFonte.Name = "selectorRetencaoNaFonte"
        Me.selectorRetencaoNaFonte.Size = New System.Drawing.Size(215, 21)
        Me.selectorRetencaoNaFonte.TabIndex = 401
        Me.selectorRetencaoNaFonte.Text = "Sujeito à retenção na fonte (%):"
        Me.selectorRetencaoNaFonte.UseVisualStyleBackColor = False
        '
        'textoTaxaRetencaoNaFonte
        '
        Me.textoTaxaRetencaoNaFonte.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxaRetencaoNaFonte.Location = New System.Drawing.Point(355, 56)
        Me.textoTaxaRetencaoNaFonte.Name = "textoTaxaRetencaoNaFonte"
        Me.textoTaxaRetencaoNaFonte.Size = New System.Drawing.Size(86, 23)
        Me.textoTaxaRetencaoNaFonte.TabIndex = 400
        Me.textoTaxaRetencaoNaFonte.Text = "0"
        Me.textoTaxaRetencaoNaFonte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F02ProdutosServocado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 313)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "F02ProdutosServocado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REGISTO DE PRODUTO"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaBase.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.rodape5.ResumeLayout(False)
        Me.rodape5.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        CType(Me.imagemValidaNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoNovaMicroCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paginaDesconto.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
