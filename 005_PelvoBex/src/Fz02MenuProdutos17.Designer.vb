Partial Class Fz02MenuProdutos17
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz02MenuProdutos17))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalProdutos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoEditarProduto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirDefinitivamenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoAddNovo = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarParaALojaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceberDaLojaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.opcaoAdicionar = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoFicha = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoExcluirIten = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemBaixaDeEstoque = New System.Windows.Forms.ToolStripMenuItem()
        Me.subItemBaixa = New System.Windows.Forms.ToolStripMenuItem()
        Me.subItemHistoricoDeBaixa = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GeriCategoriasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoCategorias = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoEstadoDeVencimento = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoRecarregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorRodapeDireito = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboOrdenacaoGeral = New System.Windows.Forms.ComboBox()
        Me.selectorOrdenacaoGeralDecrescente = New System.Windows.Forms.RadioButton()
        Me.selectorOrdenacaoGeralCrescente = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.grupoFiltro = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaPorNome = New System.Windows.Forms.TabPage()
        Me.selectorOrdemNomeDecrescente = New System.Windows.Forms.RadioButton()
        Me.selectorOrdemNomeCrescente = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoPrsquisaPorNome = New System.Windows.Forms.RichTextBox()
        Me.paginaPorCategoria = New System.Windows.Forms.TabPage()
        Me.selectorEstadoVencimento = New System.Windows.Forms.CheckBox()
        Me.selectorAjustarTela = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comboMicroCategoria = New System.Windows.Forms.ComboBox()
        Me.paginaPorPreco = New System.Windows.Forms.TabPage()
        Me.botaoPesquisar = New System.Windows.Forms.Button()
        Me.selectorPorPrecoDecrescente = New System.Windows.Forms.RadioButton()
        Me.selectorPorPrecoCrescente = New System.Windows.Forms.RadioButton()
        Me.textoPrecoMaximo = New System.Windows.Forms.TextBox()
        Me.textoPrecoMinimo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.paginaPorData = New System.Windows.Forms.TabPage()
        Me.selectorPorDataDecrescente = New System.Windows.Forms.RadioButton()
        Me.selectorPorDataCrescente = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.textoDataFim = New System.Windows.Forms.DateTimePicker()
        Me.textoDataInicio = New System.Windows.Forms.DateTimePicker()
        Me.paginaPorPromocao = New System.Windows.Forms.TabPage()
        Me.selectorPorPromocaoNao = New System.Windows.Forms.RadioButton()
        Me.selectorPorPromocaoSim = New System.Windows.Forms.RadioButton()
        Me.selectorPorPromocaoTodos = New System.Windows.Forms.RadioButton()
        Me.paginaPorCodigo = New System.Windows.Forms.TabPage()
        Me.selectorFlexibilizarPorCodigo = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.textoPorCodigo = New System.Windows.Forms.TextBox()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.botaoTransferencia = New System.Windows.Forms.Button()
        Me.botaoGerirCategorias = New System.Windows.Forms.LinkLabel()
        Me.botaoDesactivar1 = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.legentaTotalProdutos = New System.Windows.Forms.Label()
        Me.botaoFicha = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.ImageListForBotoes = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.rodape.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorRodapeDireito.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.grupoFiltro.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaPorNome.SuspendLayout()
        Me.paginaPorCategoria.SuspendLayout()
        Me.paginaPorPreco.SuspendLayout()
        Me.paginaPorData.SuspendLayout()
        Me.paginaPorPromocao.SuspendLayout()
        Me.paginaPorCodigo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(1445, 468)
        Me.Panel1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rodape)
        Me.Panel4.Controls.Add(Me.tabelaProdutos)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 52)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1445, 305)
        Me.Panel4.TabIndex = 2
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeTotalProdutos})
        Me.rodape.Location = New System.Drawing.Point(0, 283)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(1445, 22)
        Me.rodape.TabIndex = 111
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel1.Text = "Total: "
        '
        'rodapeTotalProdutos
        '
        Me.rodapeTotalProdutos.Name = "rodapeTotalProdutos"
        Me.rodapeTotalProdutos.Size = New System.Drawing.Size(35, 17)
        Me.rodapeTotalProdutos.Text = "Vazio"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle20
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.White
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.tabelaProdutos.ColumnHeadersHeight = 30
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column6, Me.Column11, Me.Column12, Me.Column1, Me.Column5, Me.Column13, Me.Column14, Me.Column3, Me.Column4, Me.Column2, Me.Column7, Me.Column8})
        Me.tabelaProdutos.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle26
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(1445, 305)
        Me.tabelaProdutos.TabIndex = 110
        '
        'Column9
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 50
        '
        'Column10
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column10.HeaderText = "ID"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        Me.Column10.Width = 60
        '
        'Column6
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column6.HeaderText = "REFERÊNCIA"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.HeaderText = "NOME DO PRODUTO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 420
        '
        'Column12
        '
        Me.Column12.HeaderText = "STOCK"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "STOCK MÍN."
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column5.HeaderText = "STK. MÁX"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        Me.Column5.Width = 80
        '
        'Column13
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column13.HeaderText = "PREÇO DE VENDA"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 150
        '
        'Column14
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column14.HeaderText = "M. CUSTEIO"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Width = 110
        '
        'Column3
        '
        Me.Column3.HeaderText = "Est. Exp"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 80
        '
        'Column4
        '
        Me.Column4.HeaderText = "Excluido"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Visible = False
        '
        'Column2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column2.HeaderText = "PROMOÇÃO"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Expira"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column7.Visible = False
        '
        'Column8
        '
        Me.Column8.HeaderText = "Stock"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.botaoEditarProduto, Me.ExcluirDefinitivamenteToolStripMenuItem, Me.botaoAddNovo, Me.ToolStripSeparator3, Me.opcaoAdicionar, Me.opcaoFicha, Me.botaoExcluirIten, Me.itemBaixaDeEstoque, Me.ToolStripSeparator1, Me.GeriCategoriasToolStripMenuItem, Me.opcaoRecarregar})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(267, 292)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(263, 6)
        '
        'botaoEditarProduto
        '
        Me.botaoEditarProduto.Image = CType(resources.GetObject("botaoEditarProduto.Image"), System.Drawing.Image)
        Me.botaoEditarProduto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoEditarProduto.Name = "botaoEditarProduto"
        Me.botaoEditarProduto.Size = New System.Drawing.Size(266, 30)
        Me.botaoEditarProduto.Text = "Editar produto"
        '
        'ExcluirDefinitivamenteToolStripMenuItem
        '
        Me.ExcluirDefinitivamenteToolStripMenuItem.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcluirDefinitivamenteToolStripMenuItem.Image = CType(resources.GetObject("ExcluirDefinitivamenteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExcluirDefinitivamenteToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExcluirDefinitivamenteToolStripMenuItem.Name = "ExcluirDefinitivamenteToolStripMenuItem"
        Me.ExcluirDefinitivamenteToolStripMenuItem.Size = New System.Drawing.Size(266, 30)
        Me.ExcluirDefinitivamenteToolStripMenuItem.Text = "Excluir definitivamente"
        '
        'botaoAddNovo
        '
        Me.botaoAddNovo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnviarParaALojaToolStripMenuItem, Me.ReceberDaLojaToolStripMenuItem})
        Me.botaoAddNovo.Image = CType(resources.GetObject("botaoAddNovo.Image"), System.Drawing.Image)
        Me.botaoAddNovo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoAddNovo.Name = "botaoAddNovo"
        Me.botaoAddNovo.Size = New System.Drawing.Size(266, 30)
        Me.botaoAddNovo.Text = "Transferência"
        '
        'EnviarParaALojaToolStripMenuItem
        '
        Me.EnviarParaALojaToolStripMenuItem.Image = CType(resources.GetObject("EnviarParaALojaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnviarParaALojaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EnviarParaALojaToolStripMenuItem.Name = "EnviarParaALojaToolStripMenuItem"
        Me.EnviarParaALojaToolStripMenuItem.Size = New System.Drawing.Size(218, 30)
        Me.EnviarParaALojaToolStripMenuItem.Text = "Enviar para a Loja"
        '
        'ReceberDaLojaToolStripMenuItem
        '
        Me.ReceberDaLojaToolStripMenuItem.Image = CType(resources.GetObject("ReceberDaLojaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReceberDaLojaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReceberDaLojaToolStripMenuItem.Name = "ReceberDaLojaToolStripMenuItem"
        Me.ReceberDaLojaToolStripMenuItem.Size = New System.Drawing.Size(218, 30)
        Me.ReceberDaLojaToolStripMenuItem.Text = "Receber da Loja"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(263, 6)
        '
        'opcaoAdicionar
        '
        Me.opcaoAdicionar.Image = CType(resources.GetObject("opcaoAdicionar.Image"), System.Drawing.Image)
        Me.opcaoAdicionar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoAdicionar.Name = "opcaoAdicionar"
        Me.opcaoAdicionar.Size = New System.Drawing.Size(266, 30)
        Me.opcaoAdicionar.Text = "Add produto do Estoque"
        '
        'opcaoFicha
        '
        Me.opcaoFicha.Image = CType(resources.GetObject("opcaoFicha.Image"), System.Drawing.Image)
        Me.opcaoFicha.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoFicha.Name = "opcaoFicha"
        Me.opcaoFicha.Size = New System.Drawing.Size(266, 30)
        Me.opcaoFicha.Text = "Ver ficha de estoque"
        '
        'botaoExcluirIten
        '
        Me.botaoExcluirIten.Image = CType(resources.GetObject("botaoExcluirIten.Image"), System.Drawing.Image)
        Me.botaoExcluirIten.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoExcluirIten.Name = "botaoExcluirIten"
        Me.botaoExcluirIten.Size = New System.Drawing.Size(266, 30)
        Me.botaoExcluirIten.Text = "Desactivar produto"
        '
        'itemBaixaDeEstoque
        '
        Me.itemBaixaDeEstoque.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subItemBaixa, Me.subItemHistoricoDeBaixa})
        Me.itemBaixaDeEstoque.Image = CType(resources.GetObject("itemBaixaDeEstoque.Image"), System.Drawing.Image)
        Me.itemBaixaDeEstoque.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemBaixaDeEstoque.Name = "itemBaixaDeEstoque"
        Me.itemBaixaDeEstoque.Size = New System.Drawing.Size(266, 30)
        Me.itemBaixaDeEstoque.Text = "Baixa de Stock"
        '
        'subItemBaixa
        '
        Me.subItemBaixa.Image = CType(resources.GetObject("subItemBaixa.Image"), System.Drawing.Image)
        Me.subItemBaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subItemBaixa.Name = "subItemBaixa"
        Me.subItemBaixa.Size = New System.Drawing.Size(284, 30)
        Me.subItemBaixa.Text = "Baixar Estoque"
        '
        'subItemHistoricoDeBaixa
        '
        Me.subItemHistoricoDeBaixa.Image = CType(resources.GetObject("subItemHistoricoDeBaixa.Image"), System.Drawing.Image)
        Me.subItemHistoricoDeBaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subItemHistoricoDeBaixa.Name = "subItemHistoricoDeBaixa"
        Me.subItemHistoricoDeBaixa.Size = New System.Drawing.Size(284, 30)
        Me.subItemHistoricoDeBaixa.Text = "Ver histórico deste Produto"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(263, 6)
        '
        'GeriCategoriasToolStripMenuItem
        '
        Me.GeriCategoriasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoCategorias, Me.botaoEstadoDeVencimento})
        Me.GeriCategoriasToolStripMenuItem.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GeriCategoriasToolStripMenuItem.Image = CType(resources.GetObject("GeriCategoriasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GeriCategoriasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GeriCategoriasToolStripMenuItem.Name = "GeriCategoriasToolStripMenuItem"
        Me.GeriCategoriasToolStripMenuItem.Size = New System.Drawing.Size(266, 30)
        Me.GeriCategoriasToolStripMenuItem.Text = "Mais opções"
        '
        'botaoCategorias
        '
        Me.botaoCategorias.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCategorias.Image = CType(resources.GetObject("botaoCategorias.Image"), System.Drawing.Image)
        Me.botaoCategorias.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoCategorias.Name = "botaoCategorias"
        Me.botaoCategorias.Size = New System.Drawing.Size(284, 30)
        Me.botaoCategorias.Text = "Gerir categorias"
        '
        'botaoEstadoDeVencimento
        '
        Me.botaoEstadoDeVencimento.Image = CType(resources.GetObject("botaoEstadoDeVencimento.Image"), System.Drawing.Image)
        Me.botaoEstadoDeVencimento.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoEstadoDeVencimento.Name = "botaoEstadoDeVencimento"
        Me.botaoEstadoDeVencimento.Size = New System.Drawing.Size(284, 30)
        Me.botaoEstadoDeVencimento.Text = "Ver estado de vencimento"
        '
        'opcaoRecarregar
        '
        Me.opcaoRecarregar.Image = CType(resources.GetObject("opcaoRecarregar.Image"), System.Drawing.Image)
        Me.opcaoRecarregar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoRecarregar.Name = "opcaoRecarregar"
        Me.opcaoRecarregar.Size = New System.Drawing.Size(266, 30)
        Me.opcaoRecarregar.Text = "Recarregar"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.contentorRodapeDireito)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 357)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1445, 111)
        Me.Panel3.TabIndex = 1
        '
        'contentorRodapeDireito
        '
        Me.contentorRodapeDireito.BackColor = System.Drawing.Color.White
        Me.contentorRodapeDireito.Controls.Add(Me.GroupBox2)
        Me.contentorRodapeDireito.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorRodapeDireito.Location = New System.Drawing.Point(1200, 0)
        Me.contentorRodapeDireito.Name = "contentorRodapeDireito"
        Me.contentorRodapeDireito.Size = New System.Drawing.Size(245, 111)
        Me.contentorRodapeDireito.TabIndex = 14
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.comboOrdenacaoGeral)
        Me.GroupBox2.Controls.Add(Me.selectorOrdenacaoGeralDecrescente)
        Me.GroupBox2.Controls.Add(Me.selectorOrdenacaoGeralCrescente)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(245, 111)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ordenar os registo por:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 16)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Em promoção"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(5, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 17)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "  "
        '
        'comboOrdenacaoGeral
        '
        Me.comboOrdenacaoGeral.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboOrdenacaoGeral.FormattingEnabled = True
        Me.comboOrdenacaoGeral.Items.AddRange(New Object() {"Data", "Preço", "Nome"})
        Me.comboOrdenacaoGeral.Location = New System.Drawing.Point(6, 21)
        Me.comboOrdenacaoGeral.Name = "comboOrdenacaoGeral"
        Me.comboOrdenacaoGeral.Size = New System.Drawing.Size(202, 25)
        Me.comboOrdenacaoGeral.TabIndex = 0
        '
        'selectorOrdenacaoGeralDecrescente
        '
        Me.selectorOrdenacaoGeralDecrescente.AutoSize = True
        Me.selectorOrdenacaoGeralDecrescente.Location = New System.Drawing.Point(113, 52)
        Me.selectorOrdenacaoGeralDecrescente.Name = "selectorOrdenacaoGeralDecrescente"
        Me.selectorOrdenacaoGeralDecrescente.Size = New System.Drawing.Size(104, 21)
        Me.selectorOrdenacaoGeralDecrescente.TabIndex = 48
        Me.selectorOrdenacaoGeralDecrescente.TabStop = True
        Me.selectorOrdenacaoGeralDecrescente.Text = "Decrescente"
        Me.selectorOrdenacaoGeralDecrescente.UseVisualStyleBackColor = True
        '
        'selectorOrdenacaoGeralCrescente
        '
        Me.selectorOrdenacaoGeralCrescente.AutoSize = True
        Me.selectorOrdenacaoGeralCrescente.Checked = True
        Me.selectorOrdenacaoGeralCrescente.Location = New System.Drawing.Point(6, 52)
        Me.selectorOrdenacaoGeralCrescente.Name = "selectorOrdenacaoGeralCrescente"
        Me.selectorOrdenacaoGeralCrescente.Size = New System.Drawing.Size(88, 21)
        Me.selectorOrdenacaoGeralCrescente.TabIndex = 47
        Me.selectorOrdenacaoGeralCrescente.TabStop = True
        Me.selectorOrdenacaoGeralCrescente.Text = "Crescente"
        Me.selectorOrdenacaoGeralCrescente.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.grupoFiltro)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(937, 111)
        Me.Panel5.TabIndex = 13
        '
        'grupoFiltro
        '
        Me.grupoFiltro.Controls.Add(Me.TabControl1)
        Me.grupoFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grupoFiltro.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoFiltro.Location = New System.Drawing.Point(0, 0)
        Me.grupoFiltro.Name = "grupoFiltro"
        Me.grupoFiltro.Size = New System.Drawing.Size(937, 111)
        Me.grupoFiltro.TabIndex = 0
        Me.grupoFiltro.TabStop = False
        Me.grupoFiltro.Text = "Opções de filtro"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.paginaPorNome)
        Me.TabControl1.Controls.Add(Me.paginaPorCategoria)
        Me.TabControl1.Controls.Add(Me.paginaPorPreco)
        Me.TabControl1.Controls.Add(Me.paginaPorData)
        Me.TabControl1.Controls.Add(Me.paginaPorPromocao)
        Me.TabControl1.Controls.Add(Me.paginaPorCodigo)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList2
        Me.TabControl1.Location = New System.Drawing.Point(3, 18)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(931, 90)
        Me.TabControl1.TabIndex = 1
        '
        'paginaPorNome
        '
        Me.paginaPorNome.BackColor = System.Drawing.Color.White
        Me.paginaPorNome.Controls.Add(Me.selectorOrdemNomeDecrescente)
        Me.paginaPorNome.Controls.Add(Me.selectorOrdemNomeCrescente)
        Me.paginaPorNome.Controls.Add(Me.Label1)
        Me.paginaPorNome.Controls.Add(Me.textoPrsquisaPorNome)
        Me.paginaPorNome.ImageIndex = 3
        Me.paginaPorNome.Location = New System.Drawing.Point(4, 29)
        Me.paginaPorNome.Name = "paginaPorNome"
        Me.paginaPorNome.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaPorNome.Size = New System.Drawing.Size(923, 57)
        Me.paginaPorNome.TabIndex = 1
        Me.paginaPorNome.Text = "Por nome"
        '
        'selectorOrdemNomeDecrescente
        '
        Me.selectorOrdemNomeDecrescente.AutoSize = True
        Me.selectorOrdemNomeDecrescente.Location = New System.Drawing.Point(708, 17)
        Me.selectorOrdemNomeDecrescente.Name = "selectorOrdemNomeDecrescente"
        Me.selectorOrdemNomeDecrescente.Size = New System.Drawing.Size(74, 21)
        Me.selectorOrdemNomeDecrescente.TabIndex = 40
        Me.selectorOrdemNomeDecrescente.TabStop = True
        Me.selectorOrdemNomeDecrescente.Text = "de Z à A"
        Me.selectorOrdemNomeDecrescente.UseVisualStyleBackColor = True
        '
        'selectorOrdemNomeCrescente
        '
        Me.selectorOrdemNomeCrescente.AutoSize = True
        Me.selectorOrdemNomeCrescente.Checked = True
        Me.selectorOrdemNomeCrescente.Location = New System.Drawing.Point(598, 17)
        Me.selectorOrdemNomeCrescente.Name = "selectorOrdemNomeCrescente"
        Me.selectorOrdemNomeCrescente.Size = New System.Drawing.Size(74, 21)
        Me.selectorOrdemNomeCrescente.TabIndex = 39
        Me.selectorOrdemNomeCrescente.TabStop = True
        Me.selectorOrdemNomeCrescente.Text = "de A à Z"
        Me.selectorOrdemNomeCrescente.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Por nome:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoPrsquisaPorNome
        '
        Me.textoPrsquisaPorNome.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrsquisaPorNome.Location = New System.Drawing.Point(119, 6)
        Me.textoPrsquisaPorNome.Name = "textoPrsquisaPorNome"
        Me.textoPrsquisaPorNome.Size = New System.Drawing.Size(267, 29)
        Me.textoPrsquisaPorNome.TabIndex = 37
        Me.textoPrsquisaPorNome.Text = ""
        '
        'paginaPorCategoria
        '
        Me.paginaPorCategoria.BackColor = System.Drawing.Color.White
        Me.paginaPorCategoria.Controls.Add(Me.selectorEstadoVencimento)
        Me.paginaPorCategoria.Controls.Add(Me.selectorAjustarTela)
        Me.paginaPorCategoria.Controls.Add(Me.Label5)
        Me.paginaPorCategoria.Controls.Add(Me.comboMicroCategoria)
        Me.paginaPorCategoria.ImageIndex = 2
        Me.paginaPorCategoria.Location = New System.Drawing.Point(4, 29)
        Me.paginaPorCategoria.Name = "paginaPorCategoria"
        Me.paginaPorCategoria.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaPorCategoria.Size = New System.Drawing.Size(923, 57)
        Me.paginaPorCategoria.TabIndex = 0
        Me.paginaPorCategoria.Text = "Por Categoria"
        '
        'selectorEstadoVencimento
        '
        Me.selectorEstadoVencimento.AutoSize = True
        Me.selectorEstadoVencimento.Location = New System.Drawing.Point(515, 31)
        Me.selectorEstadoVencimento.Name = "selectorEstadoVencimento"
        Me.selectorEstadoVencimento.Size = New System.Drawing.Size(212, 21)
        Me.selectorEstadoVencimento.TabIndex = 43
        Me.selectorEstadoVencimento.Text = "Mostrar estado de vencimento"
        Me.selectorEstadoVencimento.UseVisualStyleBackColor = True
        '
        'selectorAjustarTela
        '
        Me.selectorAjustarTela.AutoSize = True
        Me.selectorAjustarTela.Location = New System.Drawing.Point(515, 3)
        Me.selectorAjustarTela.Name = "selectorAjustarTela"
        Me.selectorAjustarTela.Size = New System.Drawing.Size(159, 21)
        Me.selectorAjustarTela.TabIndex = 42
        Me.selectorAjustarTela.Text = "Selector ajustar a tela"
        Me.selectorAjustarTela.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 29)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Subcategoria:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMicroCategoria
        '
        Me.comboMicroCategoria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMicroCategoria.FormattingEnabled = True
        Me.comboMicroCategoria.Location = New System.Drawing.Point(138, 8)
        Me.comboMicroCategoria.Name = "comboMicroCategoria"
        Me.comboMicroCategoria.Size = New System.Drawing.Size(357, 29)
        Me.comboMicroCategoria.TabIndex = 40
        '
        'paginaPorPreco
        '
        Me.paginaPorPreco.BackColor = System.Drawing.Color.White
        Me.paginaPorPreco.Controls.Add(Me.botaoPesquisar)
        Me.paginaPorPreco.Controls.Add(Me.selectorPorPrecoDecrescente)
        Me.paginaPorPreco.Controls.Add(Me.selectorPorPrecoCrescente)
        Me.paginaPorPreco.Controls.Add(Me.textoPrecoMaximo)
        Me.paginaPorPreco.Controls.Add(Me.textoPrecoMinimo)
        Me.paginaPorPreco.Controls.Add(Me.Label4)
        Me.paginaPorPreco.Controls.Add(Me.Label3)
        Me.paginaPorPreco.ImageIndex = 7
        Me.paginaPorPreco.Location = New System.Drawing.Point(4, 29)
        Me.paginaPorPreco.Name = "paginaPorPreco"
        Me.paginaPorPreco.Size = New System.Drawing.Size(923, 57)
        Me.paginaPorPreco.TabIndex = 2
        Me.paginaPorPreco.Text = "Por preço"
        '
        'botaoPesquisar
        '
        Me.botaoPesquisar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoPesquisar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoPesquisar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoPesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoPesquisar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoPesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoPesquisar.Image = CType(resources.GetObject("botaoPesquisar.Image"), System.Drawing.Image)
        Me.botaoPesquisar.Location = New System.Drawing.Point(463, 25)
        Me.botaoPesquisar.Name = "botaoPesquisar"
        Me.botaoPesquisar.Size = New System.Drawing.Size(99, 27)
        Me.botaoPesquisar.TabIndex = 47
        Me.botaoPesquisar.Text = "Pesquisar"
        Me.botaoPesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoPesquisar.UseVisualStyleBackColor = True
        '
        'selectorPorPrecoDecrescente
        '
        Me.selectorPorPrecoDecrescente.AutoSize = True
        Me.selectorPorPrecoDecrescente.Location = New System.Drawing.Point(612, 32)
        Me.selectorPorPrecoDecrescente.Name = "selectorPorPrecoDecrescente"
        Me.selectorPorPrecoDecrescente.Size = New System.Drawing.Size(104, 21)
        Me.selectorPorPrecoDecrescente.TabIndex = 46
        Me.selectorPorPrecoDecrescente.TabStop = True
        Me.selectorPorPrecoDecrescente.Text = "Decrescente"
        Me.selectorPorPrecoDecrescente.UseVisualStyleBackColor = True
        '
        'selectorPorPrecoCrescente
        '
        Me.selectorPorPrecoCrescente.AutoSize = True
        Me.selectorPorPrecoCrescente.Checked = True
        Me.selectorPorPrecoCrescente.Location = New System.Drawing.Point(612, 5)
        Me.selectorPorPrecoCrescente.Name = "selectorPorPrecoCrescente"
        Me.selectorPorPrecoCrescente.Size = New System.Drawing.Size(88, 21)
        Me.selectorPorPrecoCrescente.TabIndex = 45
        Me.selectorPorPrecoCrescente.TabStop = True
        Me.selectorPorPrecoCrescente.Text = "Crescente"
        Me.selectorPorPrecoCrescente.UseVisualStyleBackColor = True
        '
        'textoPrecoMaximo
        '
        Me.textoPrecoMaximo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoMaximo.Location = New System.Drawing.Point(236, 25)
        Me.textoPrecoMaximo.Name = "textoPrecoMaximo"
        Me.textoPrecoMaximo.Size = New System.Drawing.Size(221, 27)
        Me.textoPrecoMaximo.TabIndex = 43
        Me.textoPrecoMaximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoPrecoMinimo
        '
        Me.textoPrecoMinimo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoMinimo.Location = New System.Drawing.Point(9, 25)
        Me.textoPrecoMinimo.Name = "textoPrecoMinimo"
        Me.textoPrecoMinimo.Size = New System.Drawing.Size(221, 27)
        Me.textoPrecoMinimo.TabIndex = 42
        Me.textoPrecoMinimo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(236, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(221, 16)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Preço máximo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(221, 16)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Preço mínimo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paginaPorData
        '
        Me.paginaPorData.BackColor = System.Drawing.Color.White
        Me.paginaPorData.Controls.Add(Me.selectorPorDataDecrescente)
        Me.paginaPorData.Controls.Add(Me.selectorPorDataCrescente)
        Me.paginaPorData.Controls.Add(Me.Button1)
        Me.paginaPorData.Controls.Add(Me.textoDataFim)
        Me.paginaPorData.Controls.Add(Me.textoDataInicio)
        Me.paginaPorData.ImageIndex = 6
        Me.paginaPorData.Location = New System.Drawing.Point(4, 29)
        Me.paginaPorData.Name = "paginaPorData"
        Me.paginaPorData.Size = New System.Drawing.Size(923, 57)
        Me.paginaPorData.TabIndex = 3
        Me.paginaPorData.Text = "Por data de registo"
        '
        'selectorPorDataDecrescente
        '
        Me.selectorPorDataDecrescente.AutoSize = True
        Me.selectorPorDataDecrescente.Location = New System.Drawing.Point(656, 25)
        Me.selectorPorDataDecrescente.Name = "selectorPorDataDecrescente"
        Me.selectorPorDataDecrescente.Size = New System.Drawing.Size(104, 21)
        Me.selectorPorDataDecrescente.TabIndex = 48
        Me.selectorPorDataDecrescente.TabStop = True
        Me.selectorPorDataDecrescente.Text = "Decrescente"
        Me.selectorPorDataDecrescente.UseVisualStyleBackColor = True
        '
        'selectorPorDataCrescente
        '
        Me.selectorPorDataCrescente.AutoSize = True
        Me.selectorPorDataCrescente.Checked = True
        Me.selectorPorDataCrescente.Location = New System.Drawing.Point(546, 25)
        Me.selectorPorDataCrescente.Name = "selectorPorDataCrescente"
        Me.selectorPorDataCrescente.Size = New System.Drawing.Size(88, 21)
        Me.selectorPorDataCrescente.TabIndex = 47
        Me.selectorPorDataCrescente.TabStop = True
        Me.selectorPorDataCrescente.Text = "Crescente"
        Me.selectorPorDataCrescente.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(431, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 27)
        Me.Button1.TabIndex = 45
        Me.Button1.Text = "Pesquisar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'textoDataFim
        '
        Me.textoDataFim.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataFim.Location = New System.Drawing.Point(294, 19)
        Me.textoDataFim.Name = "textoDataFim"
        Me.textoDataFim.Size = New System.Drawing.Size(131, 27)
        Me.textoDataFim.TabIndex = 1
        '
        'textoDataInicio
        '
        Me.textoDataInicio.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataInicio.Location = New System.Drawing.Point(145, 19)
        Me.textoDataInicio.Name = "textoDataInicio"
        Me.textoDataInicio.Size = New System.Drawing.Size(131, 27)
        Me.textoDataInicio.TabIndex = 0
        '
        'paginaPorPromocao
        '
        Me.paginaPorPromocao.BackColor = System.Drawing.Color.White
        Me.paginaPorPromocao.Controls.Add(Me.selectorPorPromocaoNao)
        Me.paginaPorPromocao.Controls.Add(Me.selectorPorPromocaoSim)
        Me.paginaPorPromocao.Controls.Add(Me.selectorPorPromocaoTodos)
        Me.paginaPorPromocao.ImageIndex = 5
        Me.paginaPorPromocao.Location = New System.Drawing.Point(4, 29)
        Me.paginaPorPromocao.Name = "paginaPorPromocao"
        Me.paginaPorPromocao.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaPorPromocao.Size = New System.Drawing.Size(923, 57)
        Me.paginaPorPromocao.TabIndex = 4
        Me.paginaPorPromocao.Text = "Por estado de promoção"
        '
        'selectorPorPromocaoNao
        '
        Me.selectorPorPromocaoNao.AutoSize = True
        Me.selectorPorPromocaoNao.Location = New System.Drawing.Point(316, 31)
        Me.selectorPorPromocaoNao.Name = "selectorPorPromocaoNao"
        Me.selectorPorPromocaoNao.Size = New System.Drawing.Size(118, 21)
        Me.selectorPorPromocaoNao.TabIndex = 51
        Me.selectorPorPromocaoNao.TabStop = True
        Me.selectorPorPromocaoNao.Text = "Sem promoção"
        Me.selectorPorPromocaoNao.UseVisualStyleBackColor = True
        '
        'selectorPorPromocaoSim
        '
        Me.selectorPorPromocaoSim.AutoSize = True
        Me.selectorPorPromocaoSim.Location = New System.Drawing.Point(126, 31)
        Me.selectorPorPromocaoSim.Name = "selectorPorPromocaoSim"
        Me.selectorPorPromocaoSim.Size = New System.Drawing.Size(129, 21)
        Me.selectorPorPromocaoSim.TabIndex = 50
        Me.selectorPorPromocaoSim.TabStop = True
        Me.selectorPorPromocaoSim.Text = "Só em promoção"
        Me.selectorPorPromocaoSim.UseVisualStyleBackColor = True
        '
        'selectorPorPromocaoTodos
        '
        Me.selectorPorPromocaoTodos.AutoSize = True
        Me.selectorPorPromocaoTodos.Checked = True
        Me.selectorPorPromocaoTodos.Location = New System.Drawing.Point(16, 31)
        Me.selectorPorPromocaoTodos.Name = "selectorPorPromocaoTodos"
        Me.selectorPorPromocaoTodos.Size = New System.Drawing.Size(60, 21)
        Me.selectorPorPromocaoTodos.TabIndex = 49
        Me.selectorPorPromocaoTodos.TabStop = True
        Me.selectorPorPromocaoTodos.Text = "Todos"
        Me.selectorPorPromocaoTodos.UseVisualStyleBackColor = True
        '
        'paginaPorCodigo
        '
        Me.paginaPorCodigo.BackColor = System.Drawing.Color.White
        Me.paginaPorCodigo.Controls.Add(Me.selectorFlexibilizarPorCodigo)
        Me.paginaPorCodigo.Controls.Add(Me.PictureBox1)
        Me.paginaPorCodigo.Controls.Add(Me.textoPorCodigo)
        Me.paginaPorCodigo.ImageIndex = 4
        Me.paginaPorCodigo.Location = New System.Drawing.Point(4, 29)
        Me.paginaPorCodigo.Name = "paginaPorCodigo"
        Me.paginaPorCodigo.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaPorCodigo.Size = New System.Drawing.Size(923, 57)
        Me.paginaPorCodigo.TabIndex = 5
        Me.paginaPorCodigo.Text = "Por ID/CÔDIGO DE BARRAS"
        '
        'selectorFlexibilizarPorCodigo
        '
        Me.selectorFlexibilizarPorCodigo.AutoSize = True
        Me.selectorFlexibilizarPorCodigo.Location = New System.Drawing.Point(662, 19)
        Me.selectorFlexibilizarPorCodigo.Name = "selectorFlexibilizarPorCodigo"
        Me.selectorFlexibilizarPorCodigo.Size = New System.Drawing.Size(105, 21)
        Me.selectorFlexibilizarPorCodigo.TabIndex = 43
        Me.selectorFlexibilizarPorCodigo.Text = "Aproximados"
        Me.selectorFlexibilizarPorCodigo.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 30)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'textoPorCodigo
        '
        Me.textoPorCodigo.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPorCodigo.Location = New System.Drawing.Point(50, 12)
        Me.textoPorCodigo.Name = "textoPorCodigo"
        Me.textoPorCodigo.Size = New System.Drawing.Size(593, 31)
        Me.textoPorCodigo.TabIndex = 41
        Me.textoPorCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "BomB24.png")
        Me.ImageList2.Images.SetKeyName(1, "CalculadoraD24.png")
        Me.ImageList2.Images.SetKeyName(2, "GeralA24.png")
        Me.ImageList2.Images.SetKeyName(3, "LapiseiraB24.png")
        Me.ImageList2.Images.SetKeyName(4, "CodigoDeBarrasA24.png")
        Me.ImageList2.Images.SetKeyName(5, "PercentagemC24.png")
        Me.ImageList2.Images.SetKeyName(6, "CalendarioD24.png")
        Me.ImageList2.Images.SetKeyName(7, "DolarA24.png")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1445, 52)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.botaoTransferencia)
        Me.GroupBox1.Controls.Add(Me.botaoGerirCategorias)
        Me.GroupBox1.Controls.Add(Me.botaoDesactivar1)
        Me.GroupBox1.Controls.Add(Me.Panel7)
        Me.GroupBox1.Controls.Add(Me.botaoFicha)
        Me.GroupBox1.Controls.Add(Me.botaoAdicionar)
        Me.GroupBox1.Controls.Add(Me.botaoEditar)
        Me.GroupBox1.Controls.Add(Me.botaoExcluir)
        Me.GroupBox1.Controls.Add(Me.botaoNovo)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1445, 52)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(734, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 31)
        Me.Button2.TabIndex = 59
        Me.Button2.Text = "Receber"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'botaoTransferencia
        '
        Me.botaoTransferencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoTransferencia.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoTransferencia.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoTransferencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoTransferencia.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoTransferencia.ForeColor = System.Drawing.Color.Black
        Me.botaoTransferencia.Image = CType(resources.GetObject("botaoTransferencia.Image"), System.Drawing.Image)
        Me.botaoTransferencia.Location = New System.Drawing.Point(605, 12)
        Me.botaoTransferencia.Name = "botaoTransferencia"
        Me.botaoTransferencia.Size = New System.Drawing.Size(107, 31)
        Me.botaoTransferencia.TabIndex = 58
        Me.botaoTransferencia.Text = "Transferir"
        Me.botaoTransferencia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoTransferencia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoTransferencia.UseVisualStyleBackColor = True
        '
        'botaoGerirCategorias
        '
        Me.botaoGerirCategorias.AutoSize = True
        Me.botaoGerirCategorias.Location = New System.Drawing.Point(1149, 21)
        Me.botaoGerirCategorias.Name = "botaoGerirCategorias"
        Me.botaoGerirCategorias.Size = New System.Drawing.Size(82, 13)
        Me.botaoGerirCategorias.TabIndex = 57
        Me.botaoGerirCategorias.TabStop = True
        Me.botaoGerirCategorias.Text = "Gerir Categorias"
        '
        'botaoDesactivar1
        '
        Me.botaoDesactivar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoDesactivar1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoDesactivar1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoDesactivar1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoDesactivar1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoDesactivar1.ForeColor = System.Drawing.Color.Black
        Me.botaoDesactivar1.Image = CType(resources.GetObject("botaoDesactivar1.Image"), System.Drawing.Image)
        Me.botaoDesactivar1.Location = New System.Drawing.Point(264, 12)
        Me.botaoDesactivar1.Name = "botaoDesactivar1"
        Me.botaoDesactivar1.Size = New System.Drawing.Size(109, 31)
        Me.botaoDesactivar1.TabIndex = 54
        Me.botaoDesactivar1.Text = "Desactivar"
        Me.botaoDesactivar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoDesactivar1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoDesactivar1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.legentaTotalProdutos)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(1200, 16)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(242, 33)
        Me.Panel7.TabIndex = 52
        '
        'legentaTotalProdutos
        '
        Me.legentaTotalProdutos.BackColor = System.Drawing.Color.Transparent
        Me.legentaTotalProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legentaTotalProdutos.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legentaTotalProdutos.ForeColor = System.Drawing.Color.Green
        Me.legentaTotalProdutos.Location = New System.Drawing.Point(0, 0)
        Me.legentaTotalProdutos.Name = "legentaTotalProdutos"
        Me.legentaTotalProdutos.Size = New System.Drawing.Size(242, 33)
        Me.legentaTotalProdutos.TabIndex = 57
        Me.legentaTotalProdutos.Text = "---"
        Me.legentaTotalProdutos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoFicha
        '
        Me.botaoFicha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoFicha.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoFicha.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoFicha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoFicha.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoFicha.ForeColor = System.Drawing.Color.Black
        Me.botaoFicha.Image = CType(resources.GetObject("botaoFicha.Image"), System.Drawing.Image)
        Me.botaoFicha.Location = New System.Drawing.Point(484, 12)
        Me.botaoFicha.Name = "botaoFicha"
        Me.botaoFicha.Size = New System.Drawing.Size(103, 31)
        Me.botaoFicha.TabIndex = 46
        Me.botaoFicha.Text = "Fich. Stock"
        Me.botaoFicha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoFicha.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoFicha.UseVisualStyleBackColor = True
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdicionar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAdicionar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAdicionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAdicionar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionar.ForeColor = System.Drawing.Color.Black
        Me.botaoAdicionar.Image = CType(resources.GetObject("botaoAdicionar.Image"), System.Drawing.Image)
        Me.botaoAdicionar.Location = New System.Drawing.Point(379, 12)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(99, 31)
        Me.botaoAdicionar.TabIndex = 39
        Me.botaoAdicionar.Text = "Add Stock"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'botaoEditar
        '
        Me.botaoEditar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEditar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoEditar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoEditar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEditar.ForeColor = System.Drawing.Color.Black
        Me.botaoEditar.Image = CType(resources.GetObject("botaoEditar.Image"), System.Drawing.Image)
        Me.botaoEditar.Location = New System.Drawing.Point(90, 12)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(74, 31)
        Me.botaoEditar.TabIndex = 50
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoExcluir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoExcluir.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoExcluir.ForeColor = System.Drawing.Color.Black
        Me.botaoExcluir.Image = CType(resources.GetObject("botaoExcluir.Image"), System.Drawing.Image)
        Me.botaoExcluir.Location = New System.Drawing.Point(169, 12)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(89, 31)
        Me.botaoExcluir.TabIndex = 48
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'botaoNovo
        '
        Me.botaoNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoNovo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoNovo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoNovo.ForeColor = System.Drawing.Color.Black
        Me.botaoNovo.Image = CType(resources.GetObject("botaoNovo.Image"), System.Drawing.Image)
        Me.botaoNovo.Location = New System.Drawing.Point(7, 12)
        Me.botaoNovo.Name = "botaoNovo"
        Me.botaoNovo.Size = New System.Drawing.Size(79, 31)
        Me.botaoNovo.TabIndex = 47
        Me.botaoNovo.Text = "Novo"
        Me.botaoNovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoNovo.UseVisualStyleBackColor = True
        '
        'ImageListForBotoes
        '
        Me.ImageListForBotoes.ImageStream = CType(resources.GetObject("ImageListForBotoes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListForBotoes.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListForBotoes.Images.SetKeyName(0, "AddB32.png")
        Me.ImageListForBotoes.Images.SetKeyName(1, "EditarB32.png")
        Me.ImageListForBotoes.Images.SetKeyName(2, "ReciclagemB32.png")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "RestauroA24.png")
        '
        'Fz02MenuProdutos17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fz02MenuProdutos17"
        Me.Size = New System.Drawing.Size(1445, 468)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorRodapeDireito.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.grupoFiltro.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaPorNome.ResumeLayout(False)
        Me.paginaPorNome.PerformLayout()
        Me.paginaPorCategoria.ResumeLayout(False)
        Me.paginaPorCategoria.PerformLayout()
        Me.paginaPorPreco.ResumeLayout(False)
        Me.paginaPorPreco.PerformLayout()
        Me.paginaPorData.ResumeLayout(False)
        Me.paginaPorData.PerformLayout()
        Me.paginaPorPromocao.ResumeLayout(False)
        Me.paginaPorPromocao.PerformLayout()
        Me.paginaPorCodigo.ResumeLayout(False)
        Me.paginaPorCodigo.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
