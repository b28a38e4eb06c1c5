Partial Class F001CliForne
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F001CliForne))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaBase = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.comboTipoDeContabilidade = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextoLimiteDeCredito = New System.Windows.Forms.TextBox()
        Me.validaLimiteDeCredito = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.comboMunicipio = New System.Windows.Forms.ComboBox()
        Me.comboCidade = New System.Windows.Forms.ComboBox()
        Me.comboProvincia = New System.Windows.Forms.ComboBox()
        Me.comboPais = New System.Windows.Forms.ComboBox()
        Me.validaProvincia = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.validaMunicipio = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.validaPais = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.textoEndereco = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.validaNomeRua = New System.Windows.Forms.Label()
        Me.botaoAddModelo = New System.Windows.Forms.PictureBox()
        Me.validaNome = New System.Windows.Forms.Label()
        Me.validaCategoria = New System.Windows.Forms.Label()
        Me.validaNumeroPorta = New System.Windows.Forms.Label()
        Me.validaPontoDeReferencia = New System.Windows.Forms.Label()
        Me.validaContribuite = New System.Windows.Forms.Label()
        Me.validaCidade = New System.Windows.Forms.Label()
        Me.textoNomeDaRua = New System.Windows.Forms.TextBox()
        Me.textoNumeroDaPorta = New System.Windows.Forms.TextBox()
        Me.textoContribuinte = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.comboCategoria = New System.Windows.Forms.ComboBox()
        Me.textoPontoDeReferencia = New System.Windows.Forms.TextBox()
        Me.legendaNome = New System.Windows.Forms.Label()
        Me.legendaTipoEntidade = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTemVendas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTemNif = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoEnderecoPadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.paginaContactos = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.textoIdAutoFacturacao = New System.Windows.Forms.TextBox()
        Me.textoNomeDaEmpresa = New System.Windows.Forms.TextBox()
        Me.textoCodigoDeContas = New System.Windows.Forms.TextBox()
        Me.validaCodigoDeContas = New System.Windows.Forms.Label()
        Me.validaIdAutoFacturacao = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.textoNomeContactoNaEmpresa = New System.Windows.Forms.TextBox()
        Me.textoSite = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.textoFax = New System.Windows.Forms.TextBox()
        Me.textoCodigoPostal = New System.Windows.Forms.TextBox()
        Me.textoEmail = New System.Windows.Forms.TextBox()
        Me.textoTelefone2 = New System.Windows.Forms.TextBox()
        Me.textoTelefone1 = New System.Windows.Forms.TextBox()
        Me.validaContactoNaEmpresa = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.validaTelefone1 = New System.Windows.Forms.Label()
        Me.validaCodigoPostal = New System.Windows.Forms.Label()
        Me.validaTelefone2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.validaFax = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.validaSite = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.validaEmail = New System.Windows.Forms.Label()
        Me.paginaEndereco = New System.Windows.Forms.TabPage()
        Me.contentorEnderecos = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.tabela2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoAdicionar = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoEditar = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoPadrao = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoRecarregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoExcluir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoCategoria = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.paginaFoto = New System.Windows.Forms.TabPage()
        Me.comboGenero = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.comboCanal = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.validaComentario = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.textoComentario = New System.Windows.Forms.RichTextBox()
        Me.FotoCliente = New System.Windows.Forms.PictureBox()
        Me.botaoBuscaFoto = New System.Windows.Forms.LinkLabel()
        Me.PaginaEstatistica = New System.Windows.Forms.TabPage()
        Me.contentorEstatisticaGeral = New System.Windows.Forms.Panel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.paginaFrequencia = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rodapeSaldoCorrente = New System.Windows.Forms.Label()
        Me.botaoDeposito = New System.Windows.Forms.LinkLabel()
        Me.legendaTotalCompras = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.legendaSaldoCorrente = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.legendaNumeroComprasTotal = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.legendaNumeroComprasServico = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.legendaNumeroComprasProduto = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.legendaDataUltimaVenda = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.legendaDataPrimeiraVenda = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.paginaContacOrrente = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.tabelaMovimentos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaminhoDaFoto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTodosCamposoBorigatoriosEmDia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeOpcionaisNaoPreenchidos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNifDuplicado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeexiste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.botaoGravar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoCalcelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.mostrador = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaBase.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape2.SuspendLayout()
        Me.paginaContactos.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.paginaEndereco.SuspendLayout()
        Me.contentorEnderecos.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.paginaFoto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.FotoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PaginaEstatistica.SuspendLayout()
        Me.contentorEstatisticaGeral.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.paginaFrequencia.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.paginaContacOrrente.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.tabelaMovimentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Controls.Add(Me.rodape1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(676, 463)
        Me.Panel4.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaBase)
        Me.TabControl1.Controls.Add(Me.paginaContactos)
        Me.TabControl1.Controls.Add(Me.paginaEndereco)
        Me.TabControl1.Controls.Add(Me.paginaFoto)
        Me.TabControl1.Controls.Add(Me.PaginaEstatistica)
        Me.TabControl1.Controls.Add(Me.paginaContacOrrente)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 6)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(676, 463)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 244
        '
        'paginaBase
        '
        Me.paginaBase.Controls.Add(Me.Panel5)
        Me.paginaBase.ImageIndex = 0
        Me.paginaBase.Location = New System.Drawing.Point(4, 37)
        Me.paginaBase.Name = "paginaBase"
        Me.paginaBase.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaBase.Size = New System.Drawing.Size(668, 422)
        Me.paginaBase.TabIndex = 0
        Me.paginaBase.Text = "INF. BASE"
        Me.paginaBase.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.GroupBox4)
        Me.Panel5.Controls.Add(Me.rodape2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(662, 416)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.comboTipoDeContabilidade)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.TextoLimiteDeCredito)
        Me.GroupBox4.Controls.Add(Me.validaLimiteDeCredito)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.comboMunicipio)
        Me.GroupBox4.Controls.Add(Me.comboCidade)
        Me.GroupBox4.Controls.Add(Me.comboProvincia)
        Me.GroupBox4.Controls.Add(Me.comboPais)
        Me.GroupBox4.Controls.Add(Me.validaProvincia)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.validaMunicipio)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.validaPais)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.textoEndereco)
        Me.GroupBox4.Controls.Add(Me.textoDesignacao)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.validaNomeRua)
        Me.GroupBox4.Controls.Add(Me.botaoAddModelo)
        Me.GroupBox4.Controls.Add(Me.validaNome)
        Me.GroupBox4.Controls.Add(Me.validaCategoria)
        Me.GroupBox4.Controls.Add(Me.validaNumeroPorta)
        Me.GroupBox4.Controls.Add(Me.validaPontoDeReferencia)
        Me.GroupBox4.Controls.Add(Me.validaContribuite)
        Me.GroupBox4.Controls.Add(Me.validaCidade)
        Me.GroupBox4.Controls.Add(Me.textoNomeDaRua)
        Me.GroupBox4.Controls.Add(Me.textoNumeroDaPorta)
        Me.GroupBox4.Controls.Add(Me.textoContribuinte)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.comboCategoria)
        Me.GroupBox4.Controls.Add(Me.textoPontoDeReferencia)
        Me.GroupBox4.Controls.Add(Me.legendaNome)
        Me.GroupBox4.Controls.Add(Me.legendaTipoEntidade)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(641, 383)
        Me.GroupBox4.TabIndex = 295
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Informação de Contacto"
        '
        'comboTipoDeContabilidade
        '
        Me.comboTipoDeContabilidade.BackColor = System.Drawing.SystemColors.Info
        Me.comboTipoDeContabilidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoDeContabilidade.FormattingEnabled = True
        Me.comboTipoDeContabilidade.Items.AddRange(New Object() {"Contabilidade Organizada", "Contabilidade Não Organizada"})
        Me.comboTipoDeContabilidade.Location = New System.Drawing.Point(222, 344)
        Me.comboTipoDeContabilidade.Name = "comboTipoDeContabilidade"
        Me.comboTipoDeContabilidade.Size = New System.Drawing.Size(337, 25)
        Me.comboTipoDeContabilidade.TabIndex = 319
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(7, 344)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(205, 25)
        Me.Label26.TabIndex = 320
        Me.Label26.Text = "TIPO DE CONTABILIDADE:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(565, 170)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 318
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(565, 139)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 317
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(565, 108)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 316
        Me.PictureBox1.TabStop = False
        '
        'TextoLimiteDeCredito
        '
        Me.TextoLimiteDeCredito.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoLimiteDeCredito.Location = New System.Drawing.Point(222, 286)
        Me.TextoLimiteDeCredito.Name = "TextoLimiteDeCredito"
        Me.TextoLimiteDeCredito.Size = New System.Drawing.Size(337, 23)
        Me.TextoLimiteDeCredito.TabIndex = 315
        '
        'validaLimiteDeCredito
        '
        Me.validaLimiteDeCredito.BackColor = System.Drawing.Color.Transparent
        Me.validaLimiteDeCredito.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaLimiteDeCredito.ForeColor = System.Drawing.Color.Green
        Me.validaLimiteDeCredito.Location = New System.Drawing.Point(572, 285)
        Me.validaLimiteDeCredito.Name = "validaLimiteDeCredito"
        Me.validaLimiteDeCredito.Size = New System.Drawing.Size(38, 23)
        Me.validaLimiteDeCredito.TabIndex = 314
        Me.validaLimiteDeCredito.Text = "***"
        Me.validaLimiteDeCredito.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(34, 286)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(182, 23)
        Me.Label8.TabIndex = 313
        Me.Label8.Text = "LIMITE DE CRÉDITO:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMunicipio
        '
        Me.comboMunicipio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMunicipio.FormattingEnabled = True
        Me.comboMunicipio.Location = New System.Drawing.Point(381, 390)
        Me.comboMunicipio.Name = "comboMunicipio"
        Me.comboMunicipio.Size = New System.Drawing.Size(55, 25)
        Me.comboMunicipio.TabIndex = 309
        '
        'comboCidade
        '
        Me.comboCidade.BackColor = System.Drawing.SystemColors.Info
        Me.comboCidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCidade.FormattingEnabled = True
        Me.comboCidade.Location = New System.Drawing.Point(222, 171)
        Me.comboCidade.Name = "comboCidade"
        Me.comboCidade.Size = New System.Drawing.Size(338, 25)
        Me.comboCidade.TabIndex = 308
        '
        'comboProvincia
        '
        Me.comboProvincia.BackColor = System.Drawing.SystemColors.Info
        Me.comboProvincia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProvincia.FormattingEnabled = True
        Me.comboProvincia.Location = New System.Drawing.Point(222, 139)
        Me.comboProvincia.Name = "comboProvincia"
        Me.comboProvincia.Size = New System.Drawing.Size(338, 25)
        Me.comboProvincia.TabIndex = 307
        '
        'comboPais
        '
        Me.comboPais.BackColor = System.Drawing.SystemColors.Info
        Me.comboPais.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPais.FormattingEnabled = True
        Me.comboPais.Location = New System.Drawing.Point(222, 108)
        Me.comboPais.Name = "comboPais"
        Me.comboPais.Size = New System.Drawing.Size(337, 25)
        Me.comboPais.TabIndex = 306
        '
        'validaProvincia
        '
        Me.validaProvincia.BackColor = System.Drawing.Color.Transparent
        Me.validaProvincia.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaProvincia.ForeColor = System.Drawing.Color.Red
        Me.validaProvincia.Location = New System.Drawing.Point(595, 139)
        Me.validaProvincia.Name = "validaProvincia"
        Me.validaProvincia.Size = New System.Drawing.Size(38, 25)
        Me.validaProvincia.TabIndex = 304
        Me.validaProvincia.Text = "***"
        Me.validaProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 139)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(203, 25)
        Me.Label24.TabIndex = 303
        Me.Label24.Text = "PROVÍNCIA:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaMunicipio
        '
        Me.validaMunicipio.BackColor = System.Drawing.Color.White
        Me.validaMunicipio.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMunicipio.ForeColor = System.Drawing.Color.Red
        Me.validaMunicipio.Location = New System.Drawing.Point(442, 394)
        Me.validaMunicipio.Name = "validaMunicipio"
        Me.validaMunicipio.Size = New System.Drawing.Size(38, 21)
        Me.validaMunicipio.TabIndex = 301
        Me.validaMunicipio.Text = "***"
        Me.validaMunicipio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LightGray
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(269, 388)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 27)
        Me.Label18.TabIndex = 300
        Me.Label18.Text = "Município:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaPais
        '
        Me.validaPais.BackColor = System.Drawing.Color.Transparent
        Me.validaPais.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPais.ForeColor = System.Drawing.Color.Red
        Me.validaPais.Location = New System.Drawing.Point(595, 108)
        Me.validaPais.Name = "validaPais"
        Me.validaPais.Size = New System.Drawing.Size(38, 25)
        Me.validaPais.TabIndex = 298
        Me.validaPais.Text = "***"
        Me.validaPais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(204, 24)
        Me.Label20.TabIndex = 297
        Me.Label20.Text = "PAÍS:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoEndereco
        '
        Me.textoEndereco.BackColor = System.Drawing.Color.Transparent
        Me.textoEndereco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEndereco.Location = New System.Drawing.Point(219, 314)
        Me.textoEndereco.Name = "textoEndereco"
        Me.textoEndereco.Size = New System.Drawing.Size(416, 27)
        Me.textoEndereco.TabIndex = 296
        Me.textoEndereco.Text = "----"
        Me.textoEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(222, 19)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(337, 23)
        Me.textoDesignacao.TabIndex = 295
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(202, 25)
        Me.Label4.TabIndex = 269
        Me.Label4.Text = "NOME DA CIDADE:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaNomeRua
        '
        Me.validaNomeRua.BackColor = System.Drawing.Color.Transparent
        Me.validaNomeRua.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNomeRua.ForeColor = System.Drawing.Color.Red
        Me.validaNomeRua.Location = New System.Drawing.Point(572, 202)
        Me.validaNomeRua.Name = "validaNomeRua"
        Me.validaNomeRua.Size = New System.Drawing.Size(38, 23)
        Me.validaNomeRua.TabIndex = 279
        Me.validaNomeRua.Text = "***"
        Me.validaNomeRua.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoAddModelo
        '
        Me.botaoAddModelo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddModelo.Image = CType(resources.GetObject("botaoAddModelo.Image"), System.Drawing.Image)
        Me.botaoAddModelo.Location = New System.Drawing.Point(565, 48)
        Me.botaoAddModelo.Name = "botaoAddModelo"
        Me.botaoAddModelo.Size = New System.Drawing.Size(24, 25)
        Me.botaoAddModelo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddModelo.TabIndex = 204
        Me.botaoAddModelo.TabStop = False
        '
        'validaNome
        '
        Me.validaNome.BackColor = System.Drawing.Color.Transparent
        Me.validaNome.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNome.ForeColor = System.Drawing.Color.Red
        Me.validaNome.Location = New System.Drawing.Point(572, 19)
        Me.validaNome.Name = "validaNome"
        Me.validaNome.Size = New System.Drawing.Size(38, 23)
        Me.validaNome.TabIndex = 191
        Me.validaNome.Text = "***"
        Me.validaNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaCategoria
        '
        Me.validaCategoria.BackColor = System.Drawing.Color.Transparent
        Me.validaCategoria.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCategoria.ForeColor = System.Drawing.Color.Red
        Me.validaCategoria.Location = New System.Drawing.Point(595, 47)
        Me.validaCategoria.Name = "validaCategoria"
        Me.validaCategoria.Size = New System.Drawing.Size(38, 25)
        Me.validaCategoria.TabIndex = 190
        Me.validaCategoria.Text = "***"
        Me.validaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaNumeroPorta
        '
        Me.validaNumeroPorta.BackColor = System.Drawing.Color.Transparent
        Me.validaNumeroPorta.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNumeroPorta.ForeColor = System.Drawing.Color.Red
        Me.validaNumeroPorta.Location = New System.Drawing.Point(572, 229)
        Me.validaNumeroPorta.Name = "validaNumeroPorta"
        Me.validaNumeroPorta.Size = New System.Drawing.Size(38, 23)
        Me.validaNumeroPorta.TabIndex = 277
        Me.validaNumeroPorta.Text = "***"
        Me.validaNumeroPorta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaPontoDeReferencia
        '
        Me.validaPontoDeReferencia.BackColor = System.Drawing.Color.Transparent
        Me.validaPontoDeReferencia.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPontoDeReferencia.ForeColor = System.Drawing.Color.Green
        Me.validaPontoDeReferencia.Location = New System.Drawing.Point(572, 257)
        Me.validaPontoDeReferencia.Name = "validaPontoDeReferencia"
        Me.validaPontoDeReferencia.Size = New System.Drawing.Size(38, 23)
        Me.validaPontoDeReferencia.TabIndex = 282
        Me.validaPontoDeReferencia.Text = "***"
        Me.validaPontoDeReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaContribuite
        '
        Me.validaContribuite.BackColor = System.Drawing.Color.Transparent
        Me.validaContribuite.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaContribuite.ForeColor = System.Drawing.Color.Green
        Me.validaContribuite.Location = New System.Drawing.Point(572, 79)
        Me.validaContribuite.Name = "validaContribuite"
        Me.validaContribuite.Size = New System.Drawing.Size(38, 23)
        Me.validaContribuite.TabIndex = 192
        Me.validaContribuite.Text = "***"
        Me.validaContribuite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaCidade
        '
        Me.validaCidade.BackColor = System.Drawing.Color.Transparent
        Me.validaCidade.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCidade.ForeColor = System.Drawing.Color.Red
        Me.validaCidade.Location = New System.Drawing.Point(595, 169)
        Me.validaCidade.Name = "validaCidade"
        Me.validaCidade.Size = New System.Drawing.Size(38, 25)
        Me.validaCidade.TabIndex = 270
        Me.validaCidade.Text = "***"
        Me.validaCidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoNomeDaRua
        '
        Me.textoNomeDaRua.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeDaRua.Location = New System.Drawing.Point(222, 202)
        Me.textoNomeDaRua.Name = "textoNomeDaRua"
        Me.textoNomeDaRua.Size = New System.Drawing.Size(337, 23)
        Me.textoNomeDaRua.TabIndex = 294
        '
        'textoNumeroDaPorta
        '
        Me.textoNumeroDaPorta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroDaPorta.Location = New System.Drawing.Point(222, 229)
        Me.textoNumeroDaPorta.Name = "textoNumeroDaPorta"
        Me.textoNumeroDaPorta.Size = New System.Drawing.Size(337, 23)
        Me.textoNumeroDaPorta.TabIndex = 293
        '
        'textoContribuinte
        '
        Me.textoContribuinte.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoContribuinte.Location = New System.Drawing.Point(222, 79)
        Me.textoContribuinte.Name = "textoContribuinte"
        Me.textoContribuinte.Size = New System.Drawing.Size(337, 23)
        Me.textoContribuinte.TabIndex = 286
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 257)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 23)
        Me.Label1.TabIndex = 281
        Me.Label1.Text = "PONTO DE REFERÊNCIA:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 314)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(202, 27)
        Me.Label14.TabIndex = 284
        Me.Label14.Text = "ENDEREÇO DETALHADO:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCategoria
        '
        Me.comboCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.comboCategoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCategoria.FormattingEnabled = True
        Me.comboCategoria.Location = New System.Drawing.Point(222, 48)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.Size = New System.Drawing.Size(337, 25)
        Me.comboCategoria.TabIndex = 1
        '
        'textoPontoDeReferencia
        '
        Me.textoPontoDeReferencia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPontoDeReferencia.Location = New System.Drawing.Point(222, 257)
        Me.textoPontoDeReferencia.Name = "textoPontoDeReferencia"
        Me.textoPontoDeReferencia.Size = New System.Drawing.Size(337, 23)
        Me.textoPontoDeReferencia.TabIndex = 290
        '
        'legendaNome
        '
        Me.legendaNome.BackColor = System.Drawing.Color.Transparent
        Me.legendaNome.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNome.Location = New System.Drawing.Point(7, 19)
        Me.legendaNome.Name = "legendaNome"
        Me.legendaNome.Size = New System.Drawing.Size(205, 23)
        Me.legendaNome.TabIndex = 176
        Me.legendaNome.Text = "NOME DO [FORNECEDORES]:"
        Me.legendaNome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTipoEntidade
        '
        Me.legendaTipoEntidade.BackColor = System.Drawing.Color.Transparent
        Me.legendaTipoEntidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTipoEntidade.Location = New System.Drawing.Point(7, 48)
        Me.legendaTipoEntidade.Name = "legendaTipoEntidade"
        Me.legendaTipoEntidade.Size = New System.Drawing.Size(205, 25)
        Me.legendaTipoEntidade.TabIndex = 178
        Me.legendaTipoEntidade.Text = "TIPO DE [FORNECEDOR]:"
        Me.legendaTipoEntidade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 229)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(202, 23)
        Me.Label22.TabIndex = 276
        Me.Label22.Text = "Nº DA PORTA:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(205, 22)
        Me.Label9.TabIndex = 177
        Me.Label9.Text = "Nº DE IDENT. FISCAL (NIF):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 202)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(202, 23)
        Me.Label21.TabIndex = 274
        Me.Label21.Text = "NOME DA RUA:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.rodapeTemVendas, Me.ToolStripStatusLabel9, Me.rodapeTemNif, Me.ToolStripStatusLabel1, Me.rodapeCodigoCategoriaCliente, Me.ToolStripStatusLabel10, Me.rodapeCodigoEnderecoPadrao})
        Me.rodape2.Location = New System.Drawing.Point(0, 341)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(662, 22)
        Me.rodape2.TabIndex = 249
        Me.rodape2.Text = "StatusStrip1"
        Me.rodape2.Visible = False
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel7.Text = "Tem vendas: "
        '
        'rodapeTemVendas
        '
        Me.rodapeTemVendas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTemVendas.Name = "rodapeTemVendas"
        Me.rodapeTemVendas.Size = New System.Drawing.Size(34, 17)
        Me.rodapeTemVendas.Text = "False"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel9.Text = "Tem NIF: "
        '
        'rodapeTemNif
        '
        Me.rodapeTemNif.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTemNif.Name = "rodapeTemNif"
        Me.rodapeTemNif.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTemNif.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel1.Text = "IdCat: "
        '
        'rodapeCodigoCategoriaCliente
        '
        Me.rodapeCodigoCategoriaCliente.Name = "rodapeCodigoCategoriaCliente"
        Me.rodapeCodigoCategoriaCliente.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCategoriaCliente.Text = "vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(102, 17)
        Me.ToolStripStatusLabel10.Text = "IdEnereçoPadrão: "
        '
        'rodapeCodigoEnderecoPadrao
        '
        Me.rodapeCodigoEnderecoPadrao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoEnderecoPadrao.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoEnderecoPadrao.Name = "rodapeCodigoEnderecoPadrao"
        Me.rodapeCodigoEnderecoPadrao.Size = New System.Drawing.Size(37, 17)
        Me.rodapeCodigoEnderecoPadrao.Text = "Novo"
        '
        'paginaContactos
        '
        Me.paginaContactos.Controls.Add(Me.Panel6)
        Me.paginaContactos.ImageIndex = 3
        Me.paginaContactos.Location = New System.Drawing.Point(4, 37)
        Me.paginaContactos.Name = "paginaContactos"
        Me.paginaContactos.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaContactos.Size = New System.Drawing.Size(668, 422)
        Me.paginaContactos.TabIndex = 1
        Me.paginaContactos.Text = "CONTACTOS"
        Me.paginaContactos.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.GroupBox3)
        Me.Panel6.Controls.Add(Me.GroupBox2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(662, 416)
        Me.Panel6.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.textoIdAutoFacturacao)
        Me.GroupBox3.Controls.Add(Me.textoNomeDaEmpresa)
        Me.GroupBox3.Controls.Add(Me.textoCodigoDeContas)
        Me.GroupBox3.Controls.Add(Me.validaCodigoDeContas)
        Me.GroupBox3.Controls.Add(Me.validaIdAutoFacturacao)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 177)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(668, 121)
        Me.GroupBox3.TabIndex = 280
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Informação adicional"
        '
        'textoIdAutoFacturacao
        '
        Me.textoIdAutoFacturacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoIdAutoFacturacao.Location = New System.Drawing.Point(204, 78)
        Me.textoIdAutoFacturacao.Name = "textoIdAutoFacturacao"
        Me.textoIdAutoFacturacao.Size = New System.Drawing.Size(405, 23)
        Me.textoIdAutoFacturacao.TabIndex = 284
        '
        'textoNomeDaEmpresa
        '
        Me.textoNomeDaEmpresa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeDaEmpresa.Location = New System.Drawing.Point(204, 47)
        Me.textoNomeDaEmpresa.Name = "textoNomeDaEmpresa"
        Me.textoNomeDaEmpresa.Size = New System.Drawing.Size(405, 23)
        Me.textoNomeDaEmpresa.TabIndex = 282
        '
        'textoCodigoDeContas
        '
        Me.textoCodigoDeContas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoDeContas.Location = New System.Drawing.Point(204, 19)
        Me.textoCodigoDeContas.Name = "textoCodigoDeContas"
        Me.textoCodigoDeContas.Size = New System.Drawing.Size(405, 23)
        Me.textoCodigoDeContas.TabIndex = 279
        Me.textoCodigoDeContas.Text = "31.1"
        '
        'validaCodigoDeContas
        '
        Me.validaCodigoDeContas.BackColor = System.Drawing.Color.Transparent
        Me.validaCodigoDeContas.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCodigoDeContas.ForeColor = System.Drawing.Color.Green
        Me.validaCodigoDeContas.Location = New System.Drawing.Point(615, 19)
        Me.validaCodigoDeContas.Name = "validaCodigoDeContas"
        Me.validaCodigoDeContas.Size = New System.Drawing.Size(38, 23)
        Me.validaCodigoDeContas.TabIndex = 266
        Me.validaCodigoDeContas.Text = "***"
        Me.validaCodigoDeContas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaIdAutoFacturacao
        '
        Me.validaIdAutoFacturacao.BackColor = System.Drawing.Color.Transparent
        Me.validaIdAutoFacturacao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaIdAutoFacturacao.ForeColor = System.Drawing.Color.Green
        Me.validaIdAutoFacturacao.Location = New System.Drawing.Point(615, 78)
        Me.validaIdAutoFacturacao.Name = "validaIdAutoFacturacao"
        Me.validaIdAutoFacturacao.Size = New System.Drawing.Size(38, 23)
        Me.validaIdAutoFacturacao.TabIndex = 278
        Me.validaIdAutoFacturacao.Text = "***"
        Me.validaIdAutoFacturacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(182, 23)
        Me.Label2.TabIndex = 265
        Me.Label2.Text = "CÔDIGO DE CONTAS:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(16, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(182, 23)
        Me.Label15.TabIndex = 271
        Me.Label15.Text = "Nome da empresa:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(182, 23)
        Me.Label10.TabIndex = 277
        Me.Label10.Text = "Id Auto facturação:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(616, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 23)
        Me.Label16.TabIndex = 272
        Me.Label16.Text = "***"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.textoNomeContactoNaEmpresa)
        Me.GroupBox2.Controls.Add(Me.textoSite)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.textoFax)
        Me.GroupBox2.Controls.Add(Me.textoCodigoPostal)
        Me.GroupBox2.Controls.Add(Me.textoEmail)
        Me.GroupBox2.Controls.Add(Me.textoTelefone2)
        Me.GroupBox2.Controls.Add(Me.textoTelefone1)
        Me.GroupBox2.Controls.Add(Me.validaContactoNaEmpresa)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.validaTelefone1)
        Me.GroupBox2.Controls.Add(Me.validaCodigoPostal)
        Me.GroupBox2.Controls.Add(Me.validaTelefone2)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.validaFax)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.validaSite)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.validaEmail)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(668, 161)
        Me.GroupBox2.TabIndex = 244
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informação de Contacto"
        '
        'textoNomeContactoNaEmpresa
        '
        Me.textoNomeContactoNaEmpresa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeContactoNaEmpresa.Location = New System.Drawing.Point(204, 130)
        Me.textoNomeContactoNaEmpresa.Name = "textoNomeContactoNaEmpresa"
        Me.textoNomeContactoNaEmpresa.Size = New System.Drawing.Size(405, 23)
        Me.textoNomeContactoNaEmpresa.TabIndex = 275
        '
        'textoSite
        '
        Me.textoSite.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSite.Location = New System.Drawing.Point(204, 103)
        Me.textoSite.Name = "textoSite"
        Me.textoSite.Size = New System.Drawing.Size(405, 23)
        Me.textoSite.TabIndex = 274
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(312, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 23)
        Me.Label11.TabIndex = 198
        Me.Label11.Text = "/"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoFax
        '
        Me.textoFax.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoFax.Location = New System.Drawing.Point(473, 74)
        Me.textoFax.Name = "textoFax"
        Me.textoFax.Size = New System.Drawing.Size(136, 23)
        Me.textoFax.TabIndex = 273
        '
        'textoCodigoPostal
        '
        Me.textoCodigoPostal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoPostal.Location = New System.Drawing.Point(204, 76)
        Me.textoCodigoPostal.Name = "textoCodigoPostal"
        Me.textoCodigoPostal.Size = New System.Drawing.Size(155, 23)
        Me.textoCodigoPostal.TabIndex = 272
        '
        'textoEmail
        '
        Me.textoEmail.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEmail.Location = New System.Drawing.Point(204, 49)
        Me.textoEmail.Name = "textoEmail"
        Me.textoEmail.Size = New System.Drawing.Size(405, 23)
        Me.textoEmail.TabIndex = 271
        '
        'textoTelefone2
        '
        Me.textoTelefone2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone2.Location = New System.Drawing.Point(338, 21)
        Me.textoTelefone2.Name = "textoTelefone2"
        Me.textoTelefone2.Size = New System.Drawing.Size(104, 23)
        Me.textoTelefone2.TabIndex = 270
        '
        'textoTelefone1
        '
        Me.textoTelefone1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone1.Location = New System.Drawing.Point(204, 21)
        Me.textoTelefone1.Name = "textoTelefone1"
        Me.textoTelefone1.Size = New System.Drawing.Size(102, 23)
        Me.textoTelefone1.TabIndex = 269
        '
        'validaContactoNaEmpresa
        '
        Me.validaContactoNaEmpresa.BackColor = System.Drawing.Color.Transparent
        Me.validaContactoNaEmpresa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaContactoNaEmpresa.ForeColor = System.Drawing.Color.Green
        Me.validaContactoNaEmpresa.Location = New System.Drawing.Point(615, 130)
        Me.validaContactoNaEmpresa.Name = "validaContactoNaEmpresa"
        Me.validaContactoNaEmpresa.Size = New System.Drawing.Size(38, 23)
        Me.validaContactoNaEmpresa.TabIndex = 268
        Me.validaContactoNaEmpresa.Text = "***"
        Me.validaContactoNaEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(5, 130)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(193, 23)
        Me.Label23.TabIndex = 267
        Me.Label23.Text = "Apelido do Cliente:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(426, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 23)
        Me.Label6.TabIndex = 212
        Me.Label6.Text = "FAX:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(195, 23)
        Me.Label7.TabIndex = 179
        Me.Label7.Text = "Telefone (opcional):"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaTelefone1
        '
        Me.validaTelefone1.BackColor = System.Drawing.Color.Transparent
        Me.validaTelefone1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaTelefone1.ForeColor = System.Drawing.Color.Green
        Me.validaTelefone1.Location = New System.Drawing.Point(448, 21)
        Me.validaTelefone1.Name = "validaTelefone1"
        Me.validaTelefone1.Size = New System.Drawing.Size(38, 23)
        Me.validaTelefone1.TabIndex = 194
        Me.validaTelefone1.Text = "***"
        Me.validaTelefone1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaCodigoPostal
        '
        Me.validaCodigoPostal.BackColor = System.Drawing.Color.Transparent
        Me.validaCodigoPostal.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCodigoPostal.ForeColor = System.Drawing.Color.Green
        Me.validaCodigoPostal.Location = New System.Drawing.Point(365, 76)
        Me.validaCodigoPostal.Name = "validaCodigoPostal"
        Me.validaCodigoPostal.Size = New System.Drawing.Size(38, 23)
        Me.validaCodigoPostal.TabIndex = 240
        Me.validaCodigoPostal.Text = "***"
        Me.validaCodigoPostal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaTelefone2
        '
        Me.validaTelefone2.BackColor = System.Drawing.Color.Transparent
        Me.validaTelefone2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaTelefone2.ForeColor = System.Drawing.Color.Green
        Me.validaTelefone2.Location = New System.Drawing.Point(492, 21)
        Me.validaTelefone2.Name = "validaTelefone2"
        Me.validaTelefone2.Size = New System.Drawing.Size(38, 23)
        Me.validaTelefone2.TabIndex = 201
        Me.validaTelefone2.Text = "***"
        Me.validaTelefone2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(194, 23)
        Me.Label13.TabIndex = 242
        Me.Label13.Text = "Endereço do Site:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaFax
        '
        Me.validaFax.BackColor = System.Drawing.Color.Transparent
        Me.validaFax.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaFax.ForeColor = System.Drawing.Color.Green
        Me.validaFax.Location = New System.Drawing.Point(615, 74)
        Me.validaFax.Name = "validaFax"
        Me.validaFax.Size = New System.Drawing.Size(38, 23)
        Me.validaFax.TabIndex = 239
        Me.validaFax.Text = "***"
        Me.validaFax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 23)
        Me.Label3.TabIndex = 181
        Me.Label3.Text = "Correio electrónico:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaSite
        '
        Me.validaSite.BackColor = System.Drawing.Color.Transparent
        Me.validaSite.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaSite.ForeColor = System.Drawing.Color.Green
        Me.validaSite.Location = New System.Drawing.Point(615, 103)
        Me.validaSite.Name = "validaSite"
        Me.validaSite.Size = New System.Drawing.Size(38, 23)
        Me.validaSite.TabIndex = 243
        Me.validaSite.Text = "***"
        Me.validaSite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(194, 23)
        Me.Label5.TabIndex = 210
        Me.Label5.Text = "Código postal:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaEmail
        '
        Me.validaEmail.BackColor = System.Drawing.Color.Transparent
        Me.validaEmail.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaEmail.ForeColor = System.Drawing.Color.Green
        Me.validaEmail.Location = New System.Drawing.Point(615, 49)
        Me.validaEmail.Name = "validaEmail"
        Me.validaEmail.Size = New System.Drawing.Size(38, 23)
        Me.validaEmail.TabIndex = 195
        Me.validaEmail.Text = "***"
        Me.validaEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paginaEndereco
        '
        Me.paginaEndereco.Controls.Add(Me.contentorEnderecos)
        Me.paginaEndereco.Location = New System.Drawing.Point(4, 37)
        Me.paginaEndereco.Name = "paginaEndereco"
        Me.paginaEndereco.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaEndereco.Size = New System.Drawing.Size(668, 422)
        Me.paginaEndereco.TabIndex = 6
        Me.paginaEndereco.Text = "ENDEREÇO DE EXP"
        Me.paginaEndereco.UseVisualStyleBackColor = True
        '
        'contentorEnderecos
        '
        Me.contentorEnderecos.Controls.Add(Me.Panel9)
        Me.contentorEnderecos.Controls.Add(Me.Panel8)
        Me.contentorEnderecos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorEnderecos.Location = New System.Drawing.Point(3, 3)
        Me.contentorEnderecos.Name = "contentorEnderecos"
        Me.contentorEnderecos.Size = New System.Drawing.Size(662, 416)
        Me.contentorEnderecos.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.Controls.Add(Me.tabela2)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 43)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(662, 373)
        Me.Panel9.TabIndex = 2
        '
        'tabela2
        '
        Me.tabela2.AllowUserToAddRows = False
        Me.tabela2.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabela2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.tabela2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.tabela2.BackgroundColor = System.Drawing.Color.White
        Me.tabela2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabela2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabela2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.tabela2.ColumnHeadersHeight = 20
        Me.tabela2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column7, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Column8, Me.DataGridViewTextBoxColumn7, Me.Column12, Me.Column1, Me.DataGridViewCheckBoxColumn1, Me.Column5, Me.Column6})
        Me.tabela2.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabela2.DefaultCellStyle = DataGridViewCellStyle11
        Me.tabela2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela2.DoubleBuffered = True
        Me.tabela2.EnableHeadersVisualStyles = False
        Me.tabela2.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabela2.HeaderForeColor = System.Drawing.Color.White
        Me.tabela2.Location = New System.Drawing.Point(0, 0)
        Me.tabela2.Name = "tabela2"
        Me.tabela2.ReadOnly = True
        Me.tabela2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.tabela2.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        Me.tabela2.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.tabela2.RowTemplate.Height = 30
        Me.tabela2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela2.Size = New System.Drawing.Size(662, 373)
        Me.tabela2.TabIndex = 112
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 46
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "IdEndereco"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 105
        '
        'Column7
        '
        Me.Column7.HeaderText = "CodCliente"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        Me.Column7.Width = 104
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "CIDADE"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "NOME DA RUA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 124
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "APTº"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 59
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "PROVÍNCIA"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 104
        '
        'Column8
        '
        Me.Column8.HeaderText = "PAÍS"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 59
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cod postal"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 102
        '
        'Column12
        '
        Me.Column12.HeaderText = "referencia"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Visible = False
        Me.Column12.Width = 98
        '
        'Column1
        '
        Me.Column1.HeaderText = "PADRÃO"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 86
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Padrao"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Visible = False
        Me.DataGridViewCheckBoxColumn1.Width = 59
        '
        'Column5
        '
        Me.Column5.HeaderText = "Excluido"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        Me.Column5.Width = 67
        '
        'Column6
        '
        Me.Column6.HeaderText = "XML"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Visible = False
        Me.Column6.Width = 39
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAdicionar, Me.opcaoEditar, Me.opcaoPadrao, Me.opcaoRecarregar, Me.opcaoExcluir})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(249, 154)
        '
        'opcaoAdicionar
        '
        Me.opcaoAdicionar.Image = CType(resources.GetObject("opcaoAdicionar.Image"), System.Drawing.Image)
        Me.opcaoAdicionar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoAdicionar.Name = "opcaoAdicionar"
        Me.opcaoAdicionar.Size = New System.Drawing.Size(248, 30)
        Me.opcaoAdicionar.Text = "AddN Novo"
        '
        'opcaoEditar
        '
        Me.opcaoEditar.Image = CType(resources.GetObject("opcaoEditar.Image"), System.Drawing.Image)
        Me.opcaoEditar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoEditar.Name = "opcaoEditar"
        Me.opcaoEditar.Size = New System.Drawing.Size(248, 30)
        Me.opcaoEditar.Text = "Editar"
        '
        'opcaoPadrao
        '
        Me.opcaoPadrao.Image = CType(resources.GetObject("opcaoPadrao.Image"), System.Drawing.Image)
        Me.opcaoPadrao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoPadrao.Name = "opcaoPadrao"
        Me.opcaoPadrao.Size = New System.Drawing.Size(248, 30)
        Me.opcaoPadrao.Text = "Definir como padrão"
        '
        'opcaoRecarregar
        '
        Me.opcaoRecarregar.Image = CType(resources.GetObject("opcaoRecarregar.Image"), System.Drawing.Image)
        Me.opcaoRecarregar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoRecarregar.Name = "opcaoRecarregar"
        Me.opcaoRecarregar.Size = New System.Drawing.Size(248, 30)
        Me.opcaoRecarregar.Text = "Recarregar"
        '
        'opcaoExcluir
        '
        Me.opcaoExcluir.Image = CType(resources.GetObject("opcaoExcluir.Image"), System.Drawing.Image)
        Me.opcaoExcluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoExcluir.Name = "opcaoExcluir"
        Me.opcaoExcluir.Size = New System.Drawing.Size(248, 30)
        Me.opcaoExcluir.Text = "Excluir"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.Button2)
        Me.Panel8.Controls.Add(Me.Button1)
        Me.Panel8.Controls.Add(Me.botaoCategoria)
        Me.Panel8.Controls.Add(Me.botaoExcluir)
        Me.Panel8.Controls.Add(Me.botaoEditar)
        Me.Panel8.Controls.Add(Me.botaoAdicionar)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(662, 43)
        Me.Panel8.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(554, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(63, 27)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = "Escolher um endereço"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(413, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 27)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "Buscar endereço XML Padrão"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'botaoCategoria
        '
        Me.botaoCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCategoria.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCategoria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCategoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCategoria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCategoria.Image = CType(resources.GetObject("botaoCategoria.Image"), System.Drawing.Image)
        Me.botaoCategoria.Location = New System.Drawing.Point(284, 4)
        Me.botaoCategoria.Name = "botaoCategoria"
        Me.botaoCategoria.Size = New System.Drawing.Size(95, 31)
        Me.botaoCategoria.TabIndex = 47
        Me.botaoCategoria.Text = "Padrão"
        Me.botaoCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCategoria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCategoria.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoExcluir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoExcluir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoExcluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoExcluir.Image = CType(resources.GetObject("botaoExcluir.Image"), System.Drawing.Image)
        Me.botaoExcluir.Location = New System.Drawing.Point(186, 4)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(92, 31)
        Me.botaoExcluir.TabIndex = 46
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoExcluir.UseVisualStyleBackColor = True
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
        Me.botaoEditar.Location = New System.Drawing.Point(94, 4)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(85, 31)
        Me.botaoEditar.TabIndex = 45
        Me.botaoEditar.Text = "Editar"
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
        Me.botaoAdicionar.Location = New System.Drawing.Point(5, 4)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(82, 31)
        Me.botaoAdicionar.TabIndex = 44
        Me.botaoAdicionar.Text = "Novo"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'paginaFoto
        '
        Me.paginaFoto.BackColor = System.Drawing.Color.White
        Me.paginaFoto.Controls.Add(Me.comboGenero)
        Me.paginaFoto.Controls.Add(Me.Label28)
        Me.paginaFoto.Controls.Add(Me.comboCanal)
        Me.paginaFoto.Controls.Add(Me.Label17)
        Me.paginaFoto.Controls.Add(Me.validaComentario)
        Me.paginaFoto.Controls.Add(Me.GroupBox1)
        Me.paginaFoto.Controls.Add(Me.FotoCliente)
        Me.paginaFoto.Controls.Add(Me.botaoBuscaFoto)
        Me.paginaFoto.ImageIndex = 2
        Me.paginaFoto.Location = New System.Drawing.Point(4, 37)
        Me.paginaFoto.Name = "paginaFoto"
        Me.paginaFoto.Size = New System.Drawing.Size(668, 422)
        Me.paginaFoto.TabIndex = 5
        Me.paginaFoto.Text = "MAIS"
        '
        'comboGenero
        '
        Me.comboGenero.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboGenero.FormattingEnabled = True
        Me.comboGenero.Items.AddRange(New Object() {"M", "F"})
        Me.comboGenero.Location = New System.Drawing.Point(213, 332)
        Me.comboGenero.Name = "comboGenero"
        Me.comboGenero.Size = New System.Drawing.Size(345, 25)
        Me.comboGenero.TabIndex = 311
        Me.comboGenero.Text = "M"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(20, 332)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(187, 25)
        Me.Label28.TabIndex = 310
        Me.Label28.Text = "Gênero:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCanal
        '
        Me.comboCanal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCanal.FormattingEnabled = True
        Me.comboCanal.Items.AddRange(New Object() {"Nenhum", "Apenas Por Telefone", "Apenas Por Email", "Por Telefone e Email"})
        Me.comboCanal.Location = New System.Drawing.Point(213, 301)
        Me.comboCanal.Name = "comboCanal"
        Me.comboCanal.Size = New System.Drawing.Size(345, 25)
        Me.comboCanal.TabIndex = 309
        Me.comboCanal.Text = "Apenas Por Email"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(20, 301)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(187, 25)
        Me.Label17.TabIndex = 308
        Me.Label17.Text = "CANAL DE NOTIFICAÇÕES:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaComentario
        '
        Me.validaComentario.BackColor = System.Drawing.Color.White
        Me.validaComentario.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaComentario.ForeColor = System.Drawing.Color.Green
        Me.validaComentario.Location = New System.Drawing.Point(320, 41)
        Me.validaComentario.Name = "validaComentario"
        Me.validaComentario.Size = New System.Drawing.Size(38, 21)
        Me.validaComentario.TabIndex = 203
        Me.validaComentario.Text = "***"
        Me.validaComentario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.textoComentario)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(23, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(294, 243)
        Me.GroupBox1.TabIndex = 144
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Observações"
        '
        'textoComentario
        '
        Me.textoComentario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoComentario.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentario.Location = New System.Drawing.Point(3, 22)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(288, 218)
        Me.textoComentario.TabIndex = 201
        Me.textoComentario.Text = ""
        '
        'FotoCliente
        '
        Me.FotoCliente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FotoCliente.Location = New System.Drawing.Point(419, 17)
        Me.FotoCliente.Name = "FotoCliente"
        Me.FotoCliente.Size = New System.Drawing.Size(139, 158)
        Me.FotoCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoCliente.TabIndex = 143
        Me.FotoCliente.TabStop = False
        '
        'botaoBuscaFoto
        '
        Me.botaoBuscaFoto.Font = New System.Drawing.Font("Californian FB", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoBuscaFoto.Location = New System.Drawing.Point(433, 181)
        Me.botaoBuscaFoto.Name = "botaoBuscaFoto"
        Me.botaoBuscaFoto.Size = New System.Drawing.Size(91, 14)
        Me.botaoBuscaFoto.TabIndex = 9
        Me.botaoBuscaFoto.TabStop = True
        Me.botaoBuscaFoto.Text = "Buscar a foto"
        Me.botaoBuscaFoto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PaginaEstatistica
        '
        Me.PaginaEstatistica.Controls.Add(Me.contentorEstatisticaGeral)
        Me.PaginaEstatistica.ImageIndex = 4
        Me.PaginaEstatistica.Location = New System.Drawing.Point(4, 37)
        Me.PaginaEstatistica.Name = "PaginaEstatistica"
        Me.PaginaEstatistica.Padding = New System.Windows.Forms.Padding(3)
        Me.PaginaEstatistica.Size = New System.Drawing.Size(668, 422)
        Me.PaginaEstatistica.TabIndex = 7
        Me.PaginaEstatistica.Text = "ESTATÍSTICA"
        Me.PaginaEstatistica.UseVisualStyleBackColor = True
        '
        'contentorEstatisticaGeral
        '
        Me.contentorEstatisticaGeral.Controls.Add(Me.TabControl2)
        Me.contentorEstatisticaGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorEstatisticaGeral.Location = New System.Drawing.Point(3, 3)
        Me.contentorEstatisticaGeral.Name = "contentorEstatisticaGeral"
        Me.contentorEstatisticaGeral.Size = New System.Drawing.Size(662, 416)
        Me.contentorEstatisticaGeral.TabIndex = 0
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.paginaFrequencia)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(662, 416)
        Me.TabControl2.TabIndex = 1
        '
        'paginaFrequencia
        '
        Me.paginaFrequencia.Controls.Add(Me.Panel7)
        Me.paginaFrequencia.Location = New System.Drawing.Point(4, 22)
        Me.paginaFrequencia.Name = "paginaFrequencia"
        Me.paginaFrequencia.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaFrequencia.Size = New System.Drawing.Size(654, 390)
        Me.paginaFrequencia.TabIndex = 0
        Me.paginaFrequencia.Text = "FREQUÊNCIA"
        Me.paginaFrequencia.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.rodapeSaldoCorrente)
        Me.Panel7.Controls.Add(Me.botaoDeposito)
        Me.Panel7.Controls.Add(Me.legendaTotalCompras)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.legendaSaldoCorrente)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.legendaNumeroComprasTotal)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.legendaNumeroComprasServico)
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.legendaNumeroComprasProduto)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.legendaDataUltimaVenda)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.legendaDataPrimeiraVenda)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(648, 384)
        Me.Panel7.TabIndex = 0
        '
        'rodapeSaldoCorrente
        '
        Me.rodapeSaldoCorrente.BackColor = System.Drawing.Color.LightGray
        Me.rodapeSaldoCorrente.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaldoCorrente.Location = New System.Drawing.Point(274, 240)
        Me.rodapeSaldoCorrente.Name = "rodapeSaldoCorrente"
        Me.rodapeSaldoCorrente.Size = New System.Drawing.Size(251, 27)
        Me.rodapeSaldoCorrente.TabIndex = 192
        Me.rodapeSaldoCorrente.Text = "0,00"
        Me.rodapeSaldoCorrente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'botaoDeposito
        '
        Me.botaoDeposito.AutoSize = True
        Me.botaoDeposito.Location = New System.Drawing.Point(531, 210)
        Me.botaoDeposito.Name = "botaoDeposito"
        Me.botaoDeposito.Size = New System.Drawing.Size(49, 13)
        Me.botaoDeposito.TabIndex = 191
        Me.botaoDeposito.TabStop = True
        Me.botaoDeposito.Text = "Depósito"
        '
        'legendaTotalCompras
        '
        Me.legendaTotalCompras.BackColor = System.Drawing.Color.LightGray
        Me.legendaTotalCompras.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalCompras.Location = New System.Drawing.Point(274, 170)
        Me.legendaTotalCompras.Name = "legendaTotalCompras"
        Me.legendaTotalCompras.Size = New System.Drawing.Size(251, 27)
        Me.legendaTotalCompras.TabIndex = 190
        Me.legendaTotalCompras.Text = "0,00"
        Me.legendaTotalCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 202)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(253, 27)
        Me.Label19.TabIndex = 189
        Me.Label19.Text = "SALDO CORRENTE:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaSaldoCorrente
        '
        Me.legendaSaldoCorrente.BackColor = System.Drawing.Color.LightGray
        Me.legendaSaldoCorrente.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoCorrente.Location = New System.Drawing.Point(274, 202)
        Me.legendaSaldoCorrente.Name = "legendaSaldoCorrente"
        Me.legendaSaldoCorrente.Size = New System.Drawing.Size(251, 27)
        Me.legendaSaldoCorrente.TabIndex = 188
        Me.legendaSaldoCorrente.Text = "0.0"
        Me.legendaSaldoCorrente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(15, 170)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(253, 27)
        Me.Label33.TabIndex = 187
        Me.Label33.Text = "VOLUME DE COMPRAS:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNumeroComprasTotal
        '
        Me.legendaNumeroComprasTotal.BackColor = System.Drawing.Color.LightGray
        Me.legendaNumeroComprasTotal.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNumeroComprasTotal.Location = New System.Drawing.Point(274, 137)
        Me.legendaNumeroComprasTotal.Name = "legendaNumeroComprasTotal"
        Me.legendaNumeroComprasTotal.Size = New System.Drawing.Size(251, 27)
        Me.legendaNumeroComprasTotal.TabIndex = 186
        Me.legendaNumeroComprasTotal.Text = "0"
        Me.legendaNumeroComprasTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(15, 137)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(253, 27)
        Me.Label31.TabIndex = 185
        Me.Label31.Text = "TOTAL DE VISITAS:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNumeroComprasServico
        '
        Me.legendaNumeroComprasServico.BackColor = System.Drawing.Color.LightGray
        Me.legendaNumeroComprasServico.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNumeroComprasServico.Location = New System.Drawing.Point(274, 105)
        Me.legendaNumeroComprasServico.Name = "legendaNumeroComprasServico"
        Me.legendaNumeroComprasServico.Size = New System.Drawing.Size(251, 27)
        Me.legendaNumeroComprasServico.TabIndex = 184
        Me.legendaNumeroComprasServico.Text = "0"
        Me.legendaNumeroComprasServico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(15, 105)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(253, 27)
        Me.Label29.TabIndex = 183
        Me.Label29.Text = "SERVIÇOS SOLICITADOS:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNumeroComprasProduto
        '
        Me.legendaNumeroComprasProduto.BackColor = System.Drawing.Color.LightGray
        Me.legendaNumeroComprasProduto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNumeroComprasProduto.Location = New System.Drawing.Point(274, 72)
        Me.legendaNumeroComprasProduto.Name = "legendaNumeroComprasProduto"
        Me.legendaNumeroComprasProduto.Size = New System.Drawing.Size(251, 27)
        Me.legendaNumeroComprasProduto.TabIndex = 182
        Me.legendaNumeroComprasProduto.Text = "0"
        Me.legendaNumeroComprasProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(15, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(253, 27)
        Me.Label27.TabIndex = 181
        Me.Label27.Text = "COMPRAS REALIZADAS:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaDataUltimaVenda
        '
        Me.legendaDataUltimaVenda.BackColor = System.Drawing.Color.LightGray
        Me.legendaDataUltimaVenda.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataUltimaVenda.Location = New System.Drawing.Point(274, 39)
        Me.legendaDataUltimaVenda.Name = "legendaDataUltimaVenda"
        Me.legendaDataUltimaVenda.Size = New System.Drawing.Size(251, 27)
        Me.legendaDataUltimaVenda.TabIndex = 180
        Me.legendaDataUltimaVenda.Text = "--/--/----"
        Me.legendaDataUltimaVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(15, 39)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(253, 27)
        Me.Label25.TabIndex = 179
        Me.Label25.Text = "DATA DA ÚLTIMA COMPRA:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaDataPrimeiraVenda
        '
        Me.legendaDataPrimeiraVenda.BackColor = System.Drawing.Color.LightGray
        Me.legendaDataPrimeiraVenda.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataPrimeiraVenda.Location = New System.Drawing.Point(274, 6)
        Me.legendaDataPrimeiraVenda.Name = "legendaDataPrimeiraVenda"
        Me.legendaDataPrimeiraVenda.Size = New System.Drawing.Size(251, 27)
        Me.legendaDataPrimeiraVenda.TabIndex = 178
        Me.legendaDataPrimeiraVenda.Text = "--/--/----"
        Me.legendaDataPrimeiraVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(253, 27)
        Me.Label12.TabIndex = 177
        Me.Label12.Text = "DATA DA PRIMEIRA COMPRA:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaContacOrrente
        '
        Me.paginaContacOrrente.Controls.Add(Me.Panel10)
        Me.paginaContacOrrente.Location = New System.Drawing.Point(4, 37)
        Me.paginaContacOrrente.Name = "paginaContacOrrente"
        Me.paginaContacOrrente.Size = New System.Drawing.Size(668, 422)
        Me.paginaContacOrrente.TabIndex = 8
        Me.paginaContacOrrente.Text = "CONTA CORRENTE"
        Me.paginaContacOrrente.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(668, 422)
        Me.Panel10.TabIndex = 1
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel11.Controls.Add(Me.tabelaMovimentos)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 45)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(668, 377)
        Me.Panel11.TabIndex = 2
        '
        'tabelaMovimentos
        '
        Me.tabelaMovimentos.AllowUserToAddRows = False
        Me.tabelaMovimentos.AllowUserToDeleteRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaMovimentos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.tabelaMovimentos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.tabelaMovimentos.BackgroundColor = System.Drawing.Color.White
        Me.tabelaMovimentos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaMovimentos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaMovimentos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.tabelaMovimentos.ColumnHeadersHeight = 20
        Me.tabelaMovimentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Me.tabelaMovimentos.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaMovimentos.DefaultCellStyle = DataGridViewCellStyle20
        Me.tabelaMovimentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaMovimentos.DoubleBuffered = True
        Me.tabelaMovimentos.EnableHeadersVisualStyles = False
        Me.tabelaMovimentos.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabelaMovimentos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaMovimentos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaMovimentos.Name = "tabelaMovimentos"
        Me.tabelaMovimentos.ReadOnly = True
        Me.tabelaMovimentos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.tabelaMovimentos.RowHeadersVisible = False
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        Me.tabelaMovimentos.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.tabelaMovimentos.RowTemplate.Height = 30
        Me.tabelaMovimentos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaMovimentos.Size = New System.Drawing.Size(668, 377)
        Me.tabelaMovimentos.TabIndex = 112
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn8.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 46
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn9.HeaderText = "IdmOV"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 76
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn10.HeaderText = "DATA"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 66
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn11.HeaderText = "DOCUMENTO"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 115
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn12.HeaderText = "TIPO DOC"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 93
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn13.HeaderText = "TIPO MOV"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 95
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn14.HeaderText = "VALOR"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 75
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn15.HeaderText = "SALDO INIC."
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 110
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn16.HeaderText = "SALDO FIN."
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 102
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Me.Button3)
        Me.Panel12.Controls.Add(Me.Button4)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(668, 45)
        Me.Panel12.TabIndex = 1
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(162, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 33)
        Me.Button3.TabIndex = 47
        Me.Button3.Text = "Carregar"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(5, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(138, 33)
        Me.Button4.TabIndex = 46
        Me.Button4.Text = "Pré-Visualizar"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "FuncionarioB32.png")
        Me.ImageList1.Images.SetKeyName(1, "UserInfoA32.png")
        Me.ImageList1.Images.SetKeyName(2, "AnexoA32.png")
        Me.ImageList1.Images.SetKeyName(3, "LapiseiraA32.png")
        Me.ImageList1.Images.SetKeyName(4, "AstatisticaA32.png")
        '
        'rodape1
        '
        Me.rodape1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel3, Me.rodapeCaminhoDaFoto, Me.ToolStripStatusLabel4, Me.rodapeEntidade, Me.ToolStripStatusLabel5, Me.rodapeTodosCamposoBorigatoriosEmDia, Me.ToolStripStatusLabel6, Me.rodapeOpcionaisNaoPreenchidos, Me.ToolStripStatusLabel8, Me.rodapeNifDuplicado, Me.ToolStripStatusLabel11, Me.rodapeNomeexiste})
        Me.rodape1.Location = New System.Drawing.Point(0, 388)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(676, 22)
        Me.rodape1.TabIndex = 151
        Me.rodape1.Text = "StatusStrip1"
        Me.rodape1.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel2.Text = "Id Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(84, 17)
        Me.ToolStripStatusLabel3.Text = "Caminho/Foto:"
        '
        'rodapeCaminhoDaFoto
        '
        Me.rodapeCaminhoDaFoto.Name = "rodapeCaminhoDaFoto"
        Me.rodapeCaminhoDaFoto.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCaminhoDaFoto.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel4.Text = " Entidade:"
        '
        'rodapeEntidade
        '
        Me.rodapeEntidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEntidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeEntidade.Name = "rodapeEntidade"
        Me.rodapeEntidade.Size = New System.Drawing.Size(36, 17)
        Me.rodapeEntidade.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel5.Text = "Tudo em dia:"
        '
        'rodapeTodosCamposoBorigatoriosEmDia
        '
        Me.rodapeTodosCamposoBorigatoriosEmDia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTodosCamposoBorigatoriosEmDia.ForeColor = System.Drawing.Color.Red
        Me.rodapeTodosCamposoBorigatoriosEmDia.Name = "rodapeTodosCamposoBorigatoriosEmDia"
        Me.rodapeTodosCamposoBorigatoriosEmDia.Size = New System.Drawing.Size(29, 17)
        Me.rodapeTodosCamposoBorigatoriosEmDia.Text = "Não"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(155, 17)
        Me.ToolStripStatusLabel6.Text = "Opcionais não preenchidos: "
        '
        'rodapeOpcionaisNaoPreenchidos
        '
        Me.rodapeOpcionaisNaoPreenchidos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeOpcionaisNaoPreenchidos.ForeColor = System.Drawing.Color.Green
        Me.rodapeOpcionaisNaoPreenchidos.Name = "rodapeOpcionaisNaoPreenchidos"
        Me.rodapeOpcionaisNaoPreenchidos.Size = New System.Drawing.Size(36, 17)
        Me.rodapeOpcionaisNaoPreenchidos.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel8.Text = "NIF Existe:"
        '
        'rodapeNifDuplicado
        '
        Me.rodapeNifDuplicado.Name = "rodapeNifDuplicado"
        Me.rodapeNifDuplicado.Size = New System.Drawing.Size(33, 13)
        Me.rodapeNifDuplicado.Text = "False"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(75, 13)
        Me.ToolStripStatusLabel11.Text = "Nome existe: "
        '
        'rodapeNomeexiste
        '
        Me.rodapeNomeexiste.Name = "rodapeNomeexiste"
        Me.rodapeNomeexiste.Size = New System.Drawing.Size(33, 13)
        Me.rodapeNomeexiste.Text = "False"
        '
        'botaoGravar
        '
        Me.botaoGravar.ActiveBorderThickness = 1
        Me.botaoGravar.ActiveCornerRadius = 20
        Me.botaoGravar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGravar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.BackColor = System.Drawing.Color.White
        Me.botaoGravar.BackgroundImage = CType(resources.GetObject("botaoGravar.BackgroundImage"), System.Drawing.Image)
        Me.botaoGravar.ButtonText = "Gravar"
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleBorderThickness = 1
        Me.botaoGravar.IdleCornerRadius = 20
        Me.botaoGravar.IdleFillColor = System.Drawing.Color.White
        Me.botaoGravar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.Location = New System.Drawing.Point(149, 5)
        Me.botaoGravar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(128, 40)
        Me.botaoGravar.TabIndex = 10
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoCalcelar
        '
        Me.botaoCalcelar.ActiveBorderThickness = 1
        Me.botaoCalcelar.ActiveCornerRadius = 20
        Me.botaoCalcelar.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoCalcelar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCalcelar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoCalcelar.BackColor = System.Drawing.Color.White
        Me.botaoCalcelar.BackgroundImage = CType(resources.GetObject("botaoCalcelar.BackgroundImage"), System.Drawing.Image)
        Me.botaoCalcelar.ButtonText = "Cancelar"
        Me.botaoCalcelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCalcelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCalcelar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCalcelar.IdleBorderThickness = 1
        Me.botaoCalcelar.IdleCornerRadius = 20
        Me.botaoCalcelar.IdleFillColor = System.Drawing.Color.White
        Me.botaoCalcelar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoCalcelar.IdleLineColor = System.Drawing.Color.Red
        Me.botaoCalcelar.Location = New System.Drawing.Point(6, 5)
        Me.botaoCalcelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCalcelar.Name = "botaoCalcelar"
        Me.botaoCalcelar.Size = New System.Drawing.Size(122, 40)
        Me.botaoCalcelar.TabIndex = 11
        Me.botaoCalcelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mostrador
        '
        Me.mostrador.BackColor = System.Drawing.Color.White
        Me.mostrador.Dock = System.Windows.Forms.DockStyle.Right
        Me.mostrador.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mostrador.ForeColor = System.Drawing.Color.Red
        Me.mostrador.Location = New System.Drawing.Point(152, 0)
        Me.mostrador.Name = "mostrador"
        Me.mostrador.Size = New System.Drawing.Size(524, 50)
        Me.mostrador.TabIndex = 202
        Me.mostrador.Text = "Vazio"
        Me.mostrador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mostrador.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(676, 513)
        Me.Panel1.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 50)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(676, 463)
        Me.Panel3.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.botaoGravar)
        Me.Panel2.Controls.Add(Me.botaoCalcelar)
        Me.Panel2.Controls.Add(Me.mostrador)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(676, 50)
        Me.Panel2.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'F001CliForne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 513)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "F001CliForne"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO-GESTÃO"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.paginaBase.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.paginaContactos.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.paginaEndereco.ResumeLayout(False)
        Me.contentorEnderecos.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.paginaFoto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.FotoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PaginaEstatistica.ResumeLayout(False)
        Me.contentorEstatisticaGeral.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.paginaFrequencia.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.paginaContacOrrente.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.tabelaMovimentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
