Partial Class F00Empresa1
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F00Empresa1))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaBase = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.botaoPreencher = New System.Windows.Forms.LinkLabel()
        Me.validadorDeCapitalSocial = New System.Windows.Forms.Label()
        Me.validadordeNIF = New System.Windows.Forms.Label()
        Me.validadorDeRegistoComercial = New System.Windows.Forms.Label()
        Me.validadorDeObjectoSocial = New System.Windows.Forms.Label()
        Me.validadorDeNomeGerente = New System.Windows.Forms.Label()
        Me.validadorDeTamanho = New System.Windows.Forms.Label()
        Me.validadorDeSedeSocial = New System.Windows.Forms.Label()
        Me.validadorDeINSS = New System.Windows.Forms.Label()
        Me.validadorDeDesignacaoComercial = New System.Windows.Forms.Label()
        Me.validadorDeNomeDaEmpresa = New System.Windows.Forms.Label()
        Me.textoDesignacaoComercial = New System.Windows.Forms.TextBox()
        Me.textoRegistoComercial = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.textoGerente = New System.Windows.Forms.TextBox()
        Me.textoCapitalSocial = New System.Windows.Forms.TextBox()
        Me.textoNIF = New System.Windows.Forms.TextBox()
        Me.textoObjectoSocial = New System.Windows.Forms.TextBox()
        Me.textoNumeroINSS = New System.Windows.Forms.TextBox()
        Me.textoSede = New System.Windows.Forms.TextBox()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textotamanho = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.paginaEndereco = New System.Windows.Forms.TabPage()
        Me.panelDadosDaEmpresa2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.comboCidade = New System.Windows.Forms.ComboBox()
        Me.validadorDePais = New System.Windows.Forms.Label()
        Me.validadorDeProvincia = New System.Windows.Forms.Label()
        Me.validadorDeEnderecoDetalhado = New System.Windows.Forms.Label()
        Me.validadorDeCodigoPostal = New System.Windows.Forms.Label()
        Me.validadorDeRua = New System.Windows.Forms.Label()
        Me.validadorDeNumeroDaPorta = New System.Windows.Forms.Label()
        Me.validadorDeFAX = New System.Windows.Forms.Label()
        Me.validadorDeCidade = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.comboPais = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comboProvincia = New System.Windows.Forms.ComboBox()
        Me.textoCodigoPostal = New System.Windows.Forms.TextBox()
        Me.textoNomeDaRua = New System.Windows.Forms.TextBox()
        Me.textoNumeroDaPorta = New System.Windows.Forms.TextBox()
        Me.textoFax = New System.Windows.Forms.TextBox()
        Me.textoEnderecoDetalhado = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.paginaContacos = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.validadorDeTelefoneN = New System.Windows.Forms.Label()
        Me.textoTelefoneN = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.validadorDeTelefone2 = New System.Windows.Forms.Label()
        Me.validadorDeTelefone1 = New System.Windows.Forms.Label()
        Me.validadorDeFacebook = New System.Windows.Forms.Label()
        Me.validadorDeSite = New System.Windows.Forms.Label()
        Me.validadorDeEmail = New System.Windows.Forms.Label()
        Me.textoTelefone2 = New System.Windows.Forms.TextBox()
        Me.textoTelefone1 = New System.Windows.Forms.TextBox()
        Me.textoFacebook = New System.Windows.Forms.TextBox()
        Me.textoSite = New System.Windows.Forms.TextBox()
        Me.textoEmail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.paginaAGT = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.validadorDeCAE = New System.Windows.Forms.Label()
        Me.validadorDeRegimeDeIVA = New System.Windows.Forms.Label()
        Me.validadorDeIdDoEstabelecimento = New System.Windows.Forms.Label()
        Me.validadorDeCodigoDaMoeda = New System.Windows.Forms.Label()
        Me.validadorDeSistemaContabilistico = New System.Windows.Forms.Label()
        Me.textoCodigoDaMoeda = New System.Windows.Forms.ComboBox()
        Me.textoIdentificacaoEstabelecimento = New System.Windows.Forms.ComboBox()
        Me.textoSistemaContabilistico = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.comboActividadeEconomica = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.comboRegime = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.paginaLogo = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.validadorDeLogo = New System.Windows.Forms.Label()
        Me.valodadorDeFotoDeFundo = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.botaoSeleccionar2 = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.botaoSeleccionar = New System.Windows.Forms.LinkLabel()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCAE = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCodigoDoPais = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaValidacao = New System.Windows.Forms.Label()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAlterouRegime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemNovo = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarEsteRegistoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirEsteRegistoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecarregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaBase.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.paginaEndereco.SuspendLayout()
        Me.panelDadosDaEmpresa2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paginaContacos.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.paginaAGT.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paginaLogo.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 372)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(772, 323)
        Me.Panel4.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.paginaBase)
        Me.TabControl1.Controls.Add(Me.paginaEndereco)
        Me.TabControl1.Controls.Add(Me.paginaContacos)
        Me.TabControl1.Controls.Add(Me.paginaAGT)
        Me.TabControl1.Controls.Add(Me.paginaLogo)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.ItemSize = New System.Drawing.Size(144, 28)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(772, 323)
        Me.TabControl1.TabIndex = 245
        '
        'paginaBase
        '
        Me.paginaBase.Controls.Add(Me.Panel5)
        Me.paginaBase.ImageIndex = 0
        Me.paginaBase.Location = New System.Drawing.Point(4, 32)
        Me.paginaBase.Name = "paginaBase"
        Me.paginaBase.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaBase.Size = New System.Drawing.Size(764, 287)
        Me.paginaBase.TabIndex = 0
        Me.paginaBase.Text = "GERAL"
        Me.paginaBase.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.botaoPreencher)
        Me.Panel5.Controls.Add(Me.validadorDeCapitalSocial)
        Me.Panel5.Controls.Add(Me.validadordeNIF)
        Me.Panel5.Controls.Add(Me.validadorDeRegistoComercial)
        Me.Panel5.Controls.Add(Me.validadorDeObjectoSocial)
        Me.Panel5.Controls.Add(Me.validadorDeNomeGerente)
        Me.Panel5.Controls.Add(Me.validadorDeTamanho)
        Me.Panel5.Controls.Add(Me.validadorDeSedeSocial)
        Me.Panel5.Controls.Add(Me.validadorDeINSS)
        Me.Panel5.Controls.Add(Me.validadorDeDesignacaoComercial)
        Me.Panel5.Controls.Add(Me.validadorDeNomeDaEmpresa)
        Me.Panel5.Controls.Add(Me.textoDesignacaoComercial)
        Me.Panel5.Controls.Add(Me.textoRegistoComercial)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.textoGerente)
        Me.Panel5.Controls.Add(Me.textoCapitalSocial)
        Me.Panel5.Controls.Add(Me.textoNIF)
        Me.Panel5.Controls.Add(Me.textoObjectoSocial)
        Me.Panel5.Controls.Add(Me.textoNumeroINSS)
        Me.Panel5.Controls.Add(Me.textoSede)
        Me.Panel5.Controls.Add(Me.textoDesignacao)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.textotamanho)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(758, 281)
        Me.Panel5.TabIndex = 0
        '
        'botaoPreencher
        '
        Me.botaoPreencher.AutoSize = True
        Me.botaoPreencher.Location = New System.Drawing.Point(679, 231)
        Me.botaoPreencher.Name = "botaoPreencher"
        Me.botaoPreencher.Size = New System.Drawing.Size(69, 17)
        Me.botaoPreencher.TabIndex = 252
        Me.botaoPreencher.TabStop = True
        Me.botaoPreencher.Text = "Preencher"
        '
        'validadorDeCapitalSocial
        '
        Me.validadorDeCapitalSocial.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeCapitalSocial.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeCapitalSocial.ForeColor = System.Drawing.Color.Red
        Me.validadorDeCapitalSocial.Location = New System.Drawing.Point(643, 140)
        Me.validadorDeCapitalSocial.Name = "validadorDeCapitalSocial"
        Me.validadorDeCapitalSocial.Size = New System.Drawing.Size(31, 24)
        Me.validadorDeCapitalSocial.TabIndex = 251
        Me.validadorDeCapitalSocial.Text = "**"
        Me.validadorDeCapitalSocial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadordeNIF
        '
        Me.validadordeNIF.BackColor = System.Drawing.Color.Transparent
        Me.validadordeNIF.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadordeNIF.ForeColor = System.Drawing.Color.Red
        Me.validadordeNIF.Location = New System.Drawing.Point(643, 85)
        Me.validadordeNIF.Name = "validadordeNIF"
        Me.validadordeNIF.Size = New System.Drawing.Size(31, 22)
        Me.validadordeNIF.TabIndex = 250
        Me.validadordeNIF.Text = "**"
        Me.validadordeNIF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeRegistoComercial
        '
        Me.validadorDeRegistoComercial.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeRegistoComercial.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeRegistoComercial.ForeColor = System.Drawing.Color.Red
        Me.validadorDeRegistoComercial.Location = New System.Drawing.Point(643, 228)
        Me.validadorDeRegistoComercial.Name = "validadorDeRegistoComercial"
        Me.validadorDeRegistoComercial.Size = New System.Drawing.Size(31, 22)
        Me.validadorDeRegistoComercial.TabIndex = 249
        Me.validadorDeRegistoComercial.Text = "**"
        Me.validadorDeRegistoComercial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeObjectoSocial
        '
        Me.validadorDeObjectoSocial.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeObjectoSocial.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeObjectoSocial.ForeColor = System.Drawing.Color.Red
        Me.validadorDeObjectoSocial.Location = New System.Drawing.Point(643, 58)
        Me.validadorDeObjectoSocial.Name = "validadorDeObjectoSocial"
        Me.validadorDeObjectoSocial.Size = New System.Drawing.Size(31, 22)
        Me.validadorDeObjectoSocial.TabIndex = 248
        Me.validadorDeObjectoSocial.Text = "**"
        Me.validadorDeObjectoSocial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeNomeGerente
        '
        Me.validadorDeNomeGerente.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeNomeGerente.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeNomeGerente.ForeColor = System.Drawing.Color.Red
        Me.validadorDeNomeGerente.Location = New System.Drawing.Point(643, 200)
        Me.validadorDeNomeGerente.Name = "validadorDeNomeGerente"
        Me.validadorDeNomeGerente.Size = New System.Drawing.Size(31, 22)
        Me.validadorDeNomeGerente.TabIndex = 247
        Me.validadorDeNomeGerente.Text = "**"
        Me.validadorDeNomeGerente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeTamanho
        '
        Me.validadorDeTamanho.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeTamanho.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeTamanho.ForeColor = System.Drawing.Color.Red
        Me.validadorDeTamanho.Location = New System.Drawing.Point(643, 170)
        Me.validadorDeTamanho.Name = "validadorDeTamanho"
        Me.validadorDeTamanho.Size = New System.Drawing.Size(31, 24)
        Me.validadorDeTamanho.TabIndex = 246
        Me.validadorDeTamanho.Text = "**"
        Me.validadorDeTamanho.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeSedeSocial
        '
        Me.validadorDeSedeSocial.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeSedeSocial.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeSedeSocial.ForeColor = System.Drawing.Color.Red
        Me.validadorDeSedeSocial.Location = New System.Drawing.Point(643, 32)
        Me.validadorDeSedeSocial.Name = "validadorDeSedeSocial"
        Me.validadorDeSedeSocial.Size = New System.Drawing.Size(31, 21)
        Me.validadorDeSedeSocial.TabIndex = 245
        Me.validadorDeSedeSocial.Text = "**"
        Me.validadorDeSedeSocial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeINSS
        '
        Me.validadorDeINSS.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeINSS.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeINSS.ForeColor = System.Drawing.Color.Red
        Me.validadorDeINSS.Location = New System.Drawing.Point(643, 114)
        Me.validadorDeINSS.Name = "validadorDeINSS"
        Me.validadorDeINSS.Size = New System.Drawing.Size(31, 22)
        Me.validadorDeINSS.TabIndex = 244
        Me.validadorDeINSS.Text = "**"
        Me.validadorDeINSS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeDesignacaoComercial
        '
        Me.validadorDeDesignacaoComercial.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeDesignacaoComercial.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeDesignacaoComercial.ForeColor = System.Drawing.Color.Red
        Me.validadorDeDesignacaoComercial.Location = New System.Drawing.Point(643, 256)
        Me.validadorDeDesignacaoComercial.Name = "validadorDeDesignacaoComercial"
        Me.validadorDeDesignacaoComercial.Size = New System.Drawing.Size(31, 22)
        Me.validadorDeDesignacaoComercial.TabIndex = 243
        Me.validadorDeDesignacaoComercial.Text = "**"
        Me.validadorDeDesignacaoComercial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeNomeDaEmpresa
        '
        Me.validadorDeNomeDaEmpresa.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeNomeDaEmpresa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeNomeDaEmpresa.ForeColor = System.Drawing.Color.Red
        Me.validadorDeNomeDaEmpresa.Location = New System.Drawing.Point(643, 5)
        Me.validadorDeNomeDaEmpresa.Name = "validadorDeNomeDaEmpresa"
        Me.validadorDeNomeDaEmpresa.Size = New System.Drawing.Size(31, 22)
        Me.validadorDeNomeDaEmpresa.TabIndex = 242
        Me.validadorDeNomeDaEmpresa.Text = "**"
        Me.validadorDeNomeDaEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDesignacaoComercial
        '
        Me.textoDesignacaoComercial.BackColor = System.Drawing.Color.White
        Me.textoDesignacaoComercial.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacaoComercial.Location = New System.Drawing.Point(182, 256)
        Me.textoDesignacaoComercial.MaxLength = 30
        Me.textoDesignacaoComercial.Name = "textoDesignacaoComercial"
        Me.textoDesignacaoComercial.Size = New System.Drawing.Size(445, 22)
        Me.textoDesignacaoComercial.TabIndex = 9
        Me.textoDesignacaoComercial.Text = "Exemplo: LDA"
        '
        'textoRegistoComercial
        '
        Me.textoRegistoComercial.BackColor = System.Drawing.Color.White
        Me.textoRegistoComercial.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoRegistoComercial.Location = New System.Drawing.Point(182, 228)
        Me.textoRegistoComercial.MaxLength = 20
        Me.textoRegistoComercial.Name = "textoRegistoComercial"
        Me.textoRegistoComercial.Size = New System.Drawing.Size(445, 22)
        Me.textoRegistoComercial.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 256)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(166, 22)
        Me.Label31.TabIndex = 235
        Me.Label31.Text = "Designação comercial:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 228)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(168, 22)
        Me.Label32.TabIndex = 234
        Me.Label32.Text = "Registo comercial:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoGerente
        '
        Me.textoGerente.BackColor = System.Drawing.Color.White
        Me.textoGerente.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoGerente.Location = New System.Drawing.Point(182, 200)
        Me.textoGerente.MaxLength = 54
        Me.textoGerente.Name = "textoGerente"
        Me.textoGerente.Size = New System.Drawing.Size(445, 22)
        Me.textoGerente.TabIndex = 7
        '
        'textoCapitalSocial
        '
        Me.textoCapitalSocial.BackColor = System.Drawing.Color.White
        Me.textoCapitalSocial.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCapitalSocial.Location = New System.Drawing.Point(182, 142)
        Me.textoCapitalSocial.MaxLength = 14
        Me.textoCapitalSocial.Name = "textoCapitalSocial"
        Me.textoCapitalSocial.Size = New System.Drawing.Size(445, 22)
        Me.textoCapitalSocial.TabIndex = 5
        '
        'textoNIF
        '
        Me.textoNIF.BackColor = System.Drawing.Color.White
        Me.textoNIF.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNIF.Location = New System.Drawing.Point(180, 85)
        Me.textoNIF.MaxLength = 14
        Me.textoNIF.Name = "textoNIF"
        Me.textoNIF.Size = New System.Drawing.Size(447, 22)
        Me.textoNIF.TabIndex = 3
        '
        'textoObjectoSocial
        '
        Me.textoObjectoSocial.BackColor = System.Drawing.Color.White
        Me.textoObjectoSocial.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoObjectoSocial.Location = New System.Drawing.Point(180, 58)
        Me.textoObjectoSocial.MaxLength = 200
        Me.textoObjectoSocial.Name = "textoObjectoSocial"
        Me.textoObjectoSocial.Size = New System.Drawing.Size(447, 22)
        Me.textoObjectoSocial.TabIndex = 2
        Me.textoObjectoSocial.Text = "Exemplo: Comércio prestação de servíços"
        '
        'textoNumeroINSS
        '
        Me.textoNumeroINSS.BackColor = System.Drawing.Color.White
        Me.textoNumeroINSS.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroINSS.Location = New System.Drawing.Point(180, 114)
        Me.textoNumeroINSS.MaxLength = 16
        Me.textoNumeroINSS.Name = "textoNumeroINSS"
        Me.textoNumeroINSS.Size = New System.Drawing.Size(447, 22)
        Me.textoNumeroINSS.TabIndex = 4
        '
        'textoSede
        '
        Me.textoSede.BackColor = System.Drawing.Color.White
        Me.textoSede.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSede.Location = New System.Drawing.Point(180, 31)
        Me.textoSede.MaxLength = 230
        Me.textoSede.Name = "textoSede"
        Me.textoSede.Size = New System.Drawing.Size(447, 22)
        Me.textoSede.TabIndex = 1
        '
        'textoDesignacao
        '
        Me.textoDesignacao.BackColor = System.Drawing.Color.White
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(180, 5)
        Me.textoDesignacao.MaxLength = 255
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(447, 22)
        Me.textoDesignacao.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 114)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(167, 22)
        Me.Label18.TabIndex = 207
        Me.Label18.Text = "INSS:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 22)
        Me.Label1.TabIndex = 190
        Me.Label1.Text = "Designação:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(167, 22)
        Me.Label2.TabIndex = 185
        Me.Label2.Text = "NIF da empresa:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(167, 22)
        Me.Label3.TabIndex = 186
        Me.Label3.Text = "Sede social:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 22)
        Me.Label12.TabIndex = 194
        Me.Label12.Text = "Capital social:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(167, 22)
        Me.Label4.TabIndex = 187
        Me.Label4.Text = "Objecto social:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textotamanho
        '
        Me.textotamanho.BackColor = System.Drawing.Color.White
        Me.textotamanho.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textotamanho.FormattingEnabled = True
        Me.textotamanho.Items.AddRange(New Object() {"Micro", "Pequena", "Média", "Grande"})
        Me.textotamanho.Location = New System.Drawing.Point(182, 170)
        Me.textotamanho.Name = "textotamanho"
        Me.textotamanho.Size = New System.Drawing.Size(445, 24)
        Me.textotamanho.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 170)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 24)
        Me.Label11.TabIndex = 192
        Me.Label11.Text = "Classe/Dimensão:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 200)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(167, 22)
        Me.Label10.TabIndex = 191
        Me.Label10.Text = "Nome do Gerente:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaEndereco
        '
        Me.paginaEndereco.Controls.Add(Me.panelDadosDaEmpresa2)
        Me.paginaEndereco.ImageIndex = 1
        Me.paginaEndereco.Location = New System.Drawing.Point(4, 32)
        Me.paginaEndereco.Name = "paginaEndereco"
        Me.paginaEndereco.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaEndereco.Size = New System.Drawing.Size(764, 287)
        Me.paginaEndereco.TabIndex = 2
        Me.paginaEndereco.Text = "ENDEREÇO"
        Me.paginaEndereco.UseVisualStyleBackColor = True
        '
        'panelDadosDaEmpresa2
        '
        Me.panelDadosDaEmpresa2.BackColor = System.Drawing.Color.White
        Me.panelDadosDaEmpresa2.Controls.Add(Me.GroupBox1)
        Me.panelDadosDaEmpresa2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelDadosDaEmpresa2.Location = New System.Drawing.Point(3, 3)
        Me.panelDadosDaEmpresa2.Name = "panelDadosDaEmpresa2"
        Me.panelDadosDaEmpresa2.Size = New System.Drawing.Size(758, 281)
        Me.panelDadosDaEmpresa2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.comboCidade)
        Me.GroupBox1.Controls.Add(Me.validadorDePais)
        Me.GroupBox1.Controls.Add(Me.validadorDeProvincia)
        Me.GroupBox1.Controls.Add(Me.validadorDeEnderecoDetalhado)
        Me.GroupBox1.Controls.Add(Me.validadorDeCodigoPostal)
        Me.GroupBox1.Controls.Add(Me.validadorDeRua)
        Me.GroupBox1.Controls.Add(Me.validadorDeNumeroDaPorta)
        Me.GroupBox1.Controls.Add(Me.validadorDeFAX)
        Me.GroupBox1.Controls.Add(Me.validadorDeCidade)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.comboPais)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.comboProvincia)
        Me.GroupBox1.Controls.Add(Me.textoCodigoPostal)
        Me.GroupBox1.Controls.Add(Me.textoNomeDaRua)
        Me.GroupBox1.Controls.Add(Me.textoNumeroDaPorta)
        Me.GroupBox1.Controls.Add(Me.textoFax)
        Me.GroupBox1.Controls.Add(Me.textoEnderecoDetalhado)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 281)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Endereço da empresa"
        '
        'PictureBox5
        '
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(603, 88)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 318
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(603, 55)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 317
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(603, 23)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 316
        Me.PictureBox3.TabStop = False
        '
        'comboCidade
        '
        Me.comboCidade.BackColor = System.Drawing.SystemColors.Info
        Me.comboCidade.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCidade.FormattingEnabled = True
        Me.comboCidade.Location = New System.Drawing.Point(211, 88)
        Me.comboCidade.Name = "comboCidade"
        Me.comboCidade.Size = New System.Drawing.Size(386, 25)
        Me.comboCidade.TabIndex = 12
        '
        'validadorDePais
        '
        Me.validadorDePais.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDePais.ForeColor = System.Drawing.Color.Red
        Me.validadorDePais.Location = New System.Drawing.Point(637, 26)
        Me.validadorDePais.Name = "validadorDePais"
        Me.validadorDePais.Size = New System.Drawing.Size(31, 20)
        Me.validadorDePais.TabIndex = 296
        Me.validadorDePais.Text = "**"
        Me.validadorDePais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeProvincia
        '
        Me.validadorDeProvincia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeProvincia.ForeColor = System.Drawing.Color.Red
        Me.validadorDeProvincia.Location = New System.Drawing.Point(637, 60)
        Me.validadorDeProvincia.Name = "validadorDeProvincia"
        Me.validadorDeProvincia.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeProvincia.TabIndex = 295
        Me.validadorDeProvincia.Text = "**"
        Me.validadorDeProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeEnderecoDetalhado
        '
        Me.validadorDeEnderecoDetalhado.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeEnderecoDetalhado.ForeColor = System.Drawing.Color.Red
        Me.validadorDeEnderecoDetalhado.Location = New System.Drawing.Point(603, 230)
        Me.validadorDeEnderecoDetalhado.Name = "validadorDeEnderecoDetalhado"
        Me.validadorDeEnderecoDetalhado.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeEnderecoDetalhado.TabIndex = 294
        Me.validadorDeEnderecoDetalhado.Text = "**"
        Me.validadorDeEnderecoDetalhado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeCodigoPostal
        '
        Me.validadorDeCodigoPostal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeCodigoPostal.ForeColor = System.Drawing.Color.Red
        Me.validadorDeCodigoPostal.Location = New System.Drawing.Point(603, 201)
        Me.validadorDeCodigoPostal.Name = "validadorDeCodigoPostal"
        Me.validadorDeCodigoPostal.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeCodigoPostal.TabIndex = 293
        Me.validadorDeCodigoPostal.Text = "**"
        Me.validadorDeCodigoPostal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeRua
        '
        Me.validadorDeRua.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeRua.ForeColor = System.Drawing.Color.Red
        Me.validadorDeRua.Location = New System.Drawing.Point(603, 172)
        Me.validadorDeRua.Name = "validadorDeRua"
        Me.validadorDeRua.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeRua.TabIndex = 292
        Me.validadorDeRua.Text = "**"
        Me.validadorDeRua.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeNumeroDaPorta
        '
        Me.validadorDeNumeroDaPorta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeNumeroDaPorta.ForeColor = System.Drawing.Color.Red
        Me.validadorDeNumeroDaPorta.Location = New System.Drawing.Point(603, 146)
        Me.validadorDeNumeroDaPorta.Name = "validadorDeNumeroDaPorta"
        Me.validadorDeNumeroDaPorta.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeNumeroDaPorta.TabIndex = 291
        Me.validadorDeNumeroDaPorta.Text = "**"
        Me.validadorDeNumeroDaPorta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeFAX
        '
        Me.validadorDeFAX.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeFAX.ForeColor = System.Drawing.Color.Green
        Me.validadorDeFAX.Location = New System.Drawing.Point(603, 119)
        Me.validadorDeFAX.Name = "validadorDeFAX"
        Me.validadorDeFAX.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeFAX.TabIndex = 290
        Me.validadorDeFAX.Text = "**"
        Me.validadorDeFAX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeCidade
        '
        Me.validadorDeCidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeCidade.ForeColor = System.Drawing.Color.Red
        Me.validadorDeCidade.Location = New System.Drawing.Point(636, 90)
        Me.validadorDeCidade.Name = "validadorDeCidade"
        Me.validadorDeCidade.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeCidade.TabIndex = 289
        Me.validadorDeCidade.Text = "**"
        Me.validadorDeCidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(197, 25)
        Me.Label13.TabIndex = 288
        Me.Label13.Text = "País:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboPais
        '
        Me.comboPais.BackColor = System.Drawing.SystemColors.Info
        Me.comboPais.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPais.FormattingEnabled = True
        Me.comboPais.Location = New System.Drawing.Point(211, 23)
        Me.comboPais.Name = "comboPais"
        Me.comboPais.Size = New System.Drawing.Size(386, 25)
        Me.comboPais.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(197, 25)
        Me.Label5.TabIndex = 242
        Me.Label5.Text = "Província:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboProvincia
        '
        Me.comboProvincia.BackColor = System.Drawing.SystemColors.Info
        Me.comboProvincia.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProvincia.FormattingEnabled = True
        Me.comboProvincia.Location = New System.Drawing.Point(211, 55)
        Me.comboProvincia.Name = "comboProvincia"
        Me.comboProvincia.Size = New System.Drawing.Size(386, 25)
        Me.comboProvincia.TabIndex = 11
        '
        'textoCodigoPostal
        '
        Me.textoCodigoPostal.BackColor = System.Drawing.SystemColors.Info
        Me.textoCodigoPostal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoPostal.Location = New System.Drawing.Point(211, 199)
        Me.textoCodigoPostal.MaxLength = 7
        Me.textoCodigoPostal.Name = "textoCodigoPostal"
        Me.textoCodigoPostal.Size = New System.Drawing.Size(386, 23)
        Me.textoCodigoPostal.TabIndex = 16
        '
        'textoNomeDaRua
        '
        Me.textoNomeDaRua.BackColor = System.Drawing.SystemColors.Info
        Me.textoNomeDaRua.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeDaRua.Location = New System.Drawing.Point(211, 171)
        Me.textoNomeDaRua.MaxLength = 60
        Me.textoNomeDaRua.Name = "textoNomeDaRua"
        Me.textoNomeDaRua.Size = New System.Drawing.Size(386, 23)
        Me.textoNomeDaRua.TabIndex = 15
        '
        'textoNumeroDaPorta
        '
        Me.textoNumeroDaPorta.BackColor = System.Drawing.SystemColors.Info
        Me.textoNumeroDaPorta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroDaPorta.Location = New System.Drawing.Point(211, 145)
        Me.textoNumeroDaPorta.MaxLength = 10
        Me.textoNumeroDaPorta.Name = "textoNumeroDaPorta"
        Me.textoNumeroDaPorta.Size = New System.Drawing.Size(386, 23)
        Me.textoNumeroDaPorta.TabIndex = 14
        '
        'textoFax
        '
        Me.textoFax.BackColor = System.Drawing.SystemColors.Info
        Me.textoFax.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoFax.Location = New System.Drawing.Point(211, 117)
        Me.textoFax.Name = "textoFax"
        Me.textoFax.Size = New System.Drawing.Size(386, 23)
        Me.textoFax.TabIndex = 13
        '
        'textoEnderecoDetalhado
        '
        Me.textoEnderecoDetalhado.BackColor = System.Drawing.Color.White
        Me.textoEnderecoDetalhado.Enabled = False
        Me.textoEnderecoDetalhado.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEnderecoDetalhado.Location = New System.Drawing.Point(211, 228)
        Me.textoEnderecoDetalhado.MaxLength = 250
        Me.textoEnderecoDetalhado.Name = "textoEnderecoDetalhado"
        Me.textoEnderecoDetalhado.Size = New System.Drawing.Size(386, 23)
        Me.textoEnderecoDetalhado.TabIndex = 17
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 197)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(197, 25)
        Me.Label23.TabIndex = 194
        Me.Label23.Text = "Côdigo postal:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 172)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(197, 25)
        Me.Label24.TabIndex = 192
        Me.Label24.Text = "Nome da rua:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 144)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(197, 25)
        Me.Label25.TabIndex = 190
        Me.Label25.Text = "Nº da porta:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 115)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(197, 25)
        Me.Label26.TabIndex = 188
        Me.Label26.Text = "Fax:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 85)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(197, 25)
        Me.Label29.TabIndex = 182
        Me.Label29.Text = "Cidade:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 226)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(197, 25)
        Me.Label30.TabIndex = 180
        Me.Label30.Text = "Endereço detalhado:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaContacos
        '
        Me.paginaContacos.Controls.Add(Me.Panel2)
        Me.paginaContacos.ImageIndex = 3
        Me.paginaContacos.Location = New System.Drawing.Point(4, 32)
        Me.paginaContacos.Name = "paginaContacos"
        Me.paginaContacos.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaContacos.Size = New System.Drawing.Size(764, 287)
        Me.paginaContacos.TabIndex = 4
        Me.paginaContacos.Text = "CONTACTOS"
        Me.paginaContacos.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.validadorDeTelefoneN)
        Me.Panel2.Controls.Add(Me.textoTelefoneN)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.validadorDeTelefone2)
        Me.Panel2.Controls.Add(Me.validadorDeTelefone1)
        Me.Panel2.Controls.Add(Me.validadorDeFacebook)
        Me.Panel2.Controls.Add(Me.validadorDeSite)
        Me.Panel2.Controls.Add(Me.validadorDeEmail)
        Me.Panel2.Controls.Add(Me.textoTelefone2)
        Me.Panel2.Controls.Add(Me.textoTelefone1)
        Me.Panel2.Controls.Add(Me.textoFacebook)
        Me.Panel2.Controls.Add(Me.textoSite)
        Me.Panel2.Controls.Add(Me.textoEmail)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(758, 281)
        Me.Panel2.TabIndex = 1
        '
        'validadorDeTelefoneN
        '
        Me.validadorDeTelefoneN.BackColor = System.Drawing.Color.White
        Me.validadorDeTelefoneN.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeTelefoneN.ForeColor = System.Drawing.Color.Green
        Me.validadorDeTelefoneN.Location = New System.Drawing.Point(686, 215)
        Me.validadorDeTelefoneN.Name = "validadorDeTelefoneN"
        Me.validadorDeTelefoneN.Size = New System.Drawing.Size(48, 33)
        Me.validadorDeTelefoneN.TabIndex = 303
        Me.validadorDeTelefoneN.Text = "**"
        Me.validadorDeTelefoneN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTelefoneN
        '
        Me.textoTelefoneN.BackColor = System.Drawing.Color.White
        Me.textoTelefoneN.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefoneN.Location = New System.Drawing.Point(176, 215)
        Me.textoTelefoneN.MaxLength = 9
        Me.textoTelefoneN.Name = "textoTelefoneN"
        Me.textoTelefoneN.Size = New System.Drawing.Size(501, 33)
        Me.textoTelefoneN.TabIndex = 301
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(5, 215)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(166, 33)
        Me.Label28.TabIndex = 302
        Me.Label28.Text = "TELEFONE (+):"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validadorDeTelefone2
        '
        Me.validadorDeTelefone2.BackColor = System.Drawing.Color.White
        Me.validadorDeTelefone2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeTelefone2.ForeColor = System.Drawing.Color.Green
        Me.validadorDeTelefone2.Location = New System.Drawing.Point(686, 176)
        Me.validadorDeTelefone2.Name = "validadorDeTelefone2"
        Me.validadorDeTelefone2.Size = New System.Drawing.Size(48, 33)
        Me.validadorDeTelefone2.TabIndex = 300
        Me.validadorDeTelefone2.Text = "**"
        Me.validadorDeTelefone2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeTelefone1
        '
        Me.validadorDeTelefone1.BackColor = System.Drawing.Color.White
        Me.validadorDeTelefone1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeTelefone1.ForeColor = System.Drawing.Color.Red
        Me.validadorDeTelefone1.Location = New System.Drawing.Point(686, 137)
        Me.validadorDeTelefone1.Name = "validadorDeTelefone1"
        Me.validadorDeTelefone1.Size = New System.Drawing.Size(48, 33)
        Me.validadorDeTelefone1.TabIndex = 299
        Me.validadorDeTelefone1.Text = "**"
        Me.validadorDeTelefone1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeFacebook
        '
        Me.validadorDeFacebook.BackColor = System.Drawing.Color.White
        Me.validadorDeFacebook.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeFacebook.ForeColor = System.Drawing.Color.Green
        Me.validadorDeFacebook.Location = New System.Drawing.Point(686, 98)
        Me.validadorDeFacebook.Name = "validadorDeFacebook"
        Me.validadorDeFacebook.Size = New System.Drawing.Size(48, 33)
        Me.validadorDeFacebook.TabIndex = 298
        Me.validadorDeFacebook.Text = "**"
        Me.validadorDeFacebook.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeSite
        '
        Me.validadorDeSite.BackColor = System.Drawing.Color.White
        Me.validadorDeSite.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeSite.ForeColor = System.Drawing.Color.Green
        Me.validadorDeSite.Location = New System.Drawing.Point(686, 61)
        Me.validadorDeSite.Name = "validadorDeSite"
        Me.validadorDeSite.Size = New System.Drawing.Size(48, 33)
        Me.validadorDeSite.TabIndex = 297
        Me.validadorDeSite.Text = "**"
        Me.validadorDeSite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeEmail
        '
        Me.validadorDeEmail.BackColor = System.Drawing.Color.White
        Me.validadorDeEmail.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeEmail.ForeColor = System.Drawing.Color.Red
        Me.validadorDeEmail.Location = New System.Drawing.Point(686, 23)
        Me.validadorDeEmail.Name = "validadorDeEmail"
        Me.validadorDeEmail.Size = New System.Drawing.Size(48, 33)
        Me.validadorDeEmail.TabIndex = 296
        Me.validadorDeEmail.Text = "**"
        Me.validadorDeEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTelefone2
        '
        Me.textoTelefone2.BackColor = System.Drawing.Color.White
        Me.textoTelefone2.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone2.Location = New System.Drawing.Point(176, 176)
        Me.textoTelefone2.MaxLength = 9
        Me.textoTelefone2.Name = "textoTelefone2"
        Me.textoTelefone2.Size = New System.Drawing.Size(501, 33)
        Me.textoTelefone2.TabIndex = 22
        '
        'textoTelefone1
        '
        Me.textoTelefone1.BackColor = System.Drawing.Color.White
        Me.textoTelefone1.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone1.Location = New System.Drawing.Point(176, 137)
        Me.textoTelefone1.MaxLength = 9
        Me.textoTelefone1.Name = "textoTelefone1"
        Me.textoTelefone1.Size = New System.Drawing.Size(501, 33)
        Me.textoTelefone1.TabIndex = 21
        '
        'textoFacebook
        '
        Me.textoFacebook.BackColor = System.Drawing.Color.White
        Me.textoFacebook.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoFacebook.Location = New System.Drawing.Point(176, 98)
        Me.textoFacebook.MaxLength = 100
        Me.textoFacebook.Name = "textoFacebook"
        Me.textoFacebook.Size = New System.Drawing.Size(500, 33)
        Me.textoFacebook.TabIndex = 20
        '
        'textoSite
        '
        Me.textoSite.BackColor = System.Drawing.Color.White
        Me.textoSite.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSite.Location = New System.Drawing.Point(176, 61)
        Me.textoSite.MaxLength = 50
        Me.textoSite.Name = "textoSite"
        Me.textoSite.Size = New System.Drawing.Size(500, 33)
        Me.textoSite.TabIndex = 19
        '
        'textoEmail
        '
        Me.textoEmail.BackColor = System.Drawing.Color.White
        Me.textoEmail.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEmail.Location = New System.Drawing.Point(176, 23)
        Me.textoEmail.MaxLength = 120
        Me.textoEmail.Name = "textoEmail"
        Me.textoEmail.Size = New System.Drawing.Size(501, 33)
        Me.textoEmail.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(166, 33)
        Me.Label9.TabIndex = 222
        Me.Label9.Text = "TELEFONE (2):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(166, 33)
        Me.Label8.TabIndex = 221
        Me.Label8.Text = "TELEFONE (1):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(166, 33)
        Me.Label17.TabIndex = 211
        Me.Label17.Text = "FACEBOOK:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 33)
        Me.Label6.TabIndex = 207
        Me.Label6.Text = "E-MAIL:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 31)
        Me.Label7.TabIndex = 208
        Me.Label7.Text = "SITE:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaAGT
        '
        Me.paginaAGT.Controls.Add(Me.Panel6)
        Me.paginaAGT.ImageIndex = 6
        Me.paginaAGT.Location = New System.Drawing.Point(4, 32)
        Me.paginaAGT.Name = "paginaAGT"
        Me.paginaAGT.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaAGT.Size = New System.Drawing.Size(764, 287)
        Me.paginaAGT.TabIndex = 5
        Me.paginaAGT.Text = "DADOS FISCAIS"
        Me.paginaAGT.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.PictureBox6)
        Me.Panel6.Controls.Add(Me.validadorDeCAE)
        Me.Panel6.Controls.Add(Me.validadorDeRegimeDeIVA)
        Me.Panel6.Controls.Add(Me.validadorDeIdDoEstabelecimento)
        Me.Panel6.Controls.Add(Me.validadorDeCodigoDaMoeda)
        Me.Panel6.Controls.Add(Me.validadorDeSistemaContabilistico)
        Me.Panel6.Controls.Add(Me.textoCodigoDaMoeda)
        Me.Panel6.Controls.Add(Me.textoIdentificacaoEstabelecimento)
        Me.Panel6.Controls.Add(Me.textoSistemaContabilistico)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.comboActividadeEconomica)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.comboRegime)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.Label20)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(758, 281)
        Me.Panel6.TabIndex = 1
        '
        'PictureBox6
        '
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(622, 158)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 317
        Me.PictureBox6.TabStop = False
        '
        'validadorDeCAE
        '
        Me.validadorDeCAE.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeCAE.ForeColor = System.Drawing.Color.Red
        Me.validadorDeCAE.Location = New System.Drawing.Point(661, 163)
        Me.validadorDeCAE.Name = "validadorDeCAE"
        Me.validadorDeCAE.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeCAE.TabIndex = 303
        Me.validadorDeCAE.Text = "**"
        Me.validadorDeCAE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeRegimeDeIVA
        '
        Me.validadorDeRegimeDeIVA.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeRegimeDeIVA.ForeColor = System.Drawing.Color.Red
        Me.validadorDeRegimeDeIVA.Location = New System.Drawing.Point(623, 101)
        Me.validadorDeRegimeDeIVA.Name = "validadorDeRegimeDeIVA"
        Me.validadorDeRegimeDeIVA.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeRegimeDeIVA.TabIndex = 302
        Me.validadorDeRegimeDeIVA.Text = "**"
        Me.validadorDeRegimeDeIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeIdDoEstabelecimento
        '
        Me.validadorDeIdDoEstabelecimento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeIdDoEstabelecimento.ForeColor = System.Drawing.Color.Red
        Me.validadorDeIdDoEstabelecimento.Location = New System.Drawing.Point(623, 75)
        Me.validadorDeIdDoEstabelecimento.Name = "validadorDeIdDoEstabelecimento"
        Me.validadorDeIdDoEstabelecimento.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeIdDoEstabelecimento.TabIndex = 301
        Me.validadorDeIdDoEstabelecimento.Text = "**"
        Me.validadorDeIdDoEstabelecimento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeCodigoDaMoeda
        '
        Me.validadorDeCodigoDaMoeda.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeCodigoDaMoeda.ForeColor = System.Drawing.Color.Red
        Me.validadorDeCodigoDaMoeda.Location = New System.Drawing.Point(623, 44)
        Me.validadorDeCodigoDaMoeda.Name = "validadorDeCodigoDaMoeda"
        Me.validadorDeCodigoDaMoeda.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeCodigoDaMoeda.TabIndex = 300
        Me.validadorDeCodigoDaMoeda.Text = "**"
        Me.validadorDeCodigoDaMoeda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeSistemaContabilistico
        '
        Me.validadorDeSistemaContabilistico.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeSistemaContabilistico.ForeColor = System.Drawing.Color.Red
        Me.validadorDeSistemaContabilistico.Location = New System.Drawing.Point(623, 8)
        Me.validadorDeSistemaContabilistico.Name = "validadorDeSistemaContabilistico"
        Me.validadorDeSistemaContabilistico.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeSistemaContabilistico.TabIndex = 299
        Me.validadorDeSistemaContabilistico.Text = "**"
        Me.validadorDeSistemaContabilistico.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoCodigoDaMoeda
        '
        Me.textoCodigoDaMoeda.BackColor = System.Drawing.SystemColors.Info
        Me.textoCodigoDaMoeda.Enabled = False
        Me.textoCodigoDaMoeda.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoDaMoeda.FormattingEnabled = True
        Me.textoCodigoDaMoeda.Items.AddRange(New Object() {"AOA"})
        Me.textoCodigoDaMoeda.Location = New System.Drawing.Point(211, 39)
        Me.textoCodigoDaMoeda.Name = "textoCodigoDaMoeda"
        Me.textoCodigoDaMoeda.Size = New System.Drawing.Size(405, 25)
        Me.textoCodigoDaMoeda.TabIndex = 24
        '
        'textoIdentificacaoEstabelecimento
        '
        Me.textoIdentificacaoEstabelecimento.BackColor = System.Drawing.SystemColors.Info
        Me.textoIdentificacaoEstabelecimento.Enabled = False
        Me.textoIdentificacaoEstabelecimento.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoIdentificacaoEstabelecimento.FormattingEnabled = True
        Me.textoIdentificacaoEstabelecimento.Items.AddRange(New Object() {"Geral"})
        Me.textoIdentificacaoEstabelecimento.Location = New System.Drawing.Point(211, 70)
        Me.textoIdentificacaoEstabelecimento.Name = "textoIdentificacaoEstabelecimento"
        Me.textoIdentificacaoEstabelecimento.Size = New System.Drawing.Size(405, 25)
        Me.textoIdentificacaoEstabelecimento.TabIndex = 25
        '
        'textoSistemaContabilistico
        '
        Me.textoSistemaContabilistico.BackColor = System.Drawing.SystemColors.Info
        Me.textoSistemaContabilistico.Enabled = False
        Me.textoSistemaContabilistico.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSistemaContabilistico.FormattingEnabled = True
        Me.textoSistemaContabilistico.Items.AddRange(New Object() {"F"})
        Me.textoSistemaContabilistico.Location = New System.Drawing.Point(211, 8)
        Me.textoSistemaContabilistico.Name = "textoSistemaContabilistico"
        Me.textoSistemaContabilistico.Size = New System.Drawing.Size(405, 25)
        Me.textoSistemaContabilistico.TabIndex = 23
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(6, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(197, 25)
        Me.Label27.TabIndex = 217
        Me.Label27.Text = "Id estabelecimento:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 132)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(552, 25)
        Me.Label21.TabIndex = 216
        Me.Label21.Text = "Actividade Económica:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboActividadeEconomica
        '
        Me.comboActividadeEconomica.BackColor = System.Drawing.SystemColors.Info
        Me.comboActividadeEconomica.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboActividadeEconomica.FormattingEnabled = True
        Me.comboActividadeEconomica.Items.AddRange(New Object() {"FT01", "FT02", "FT03"})
        Me.comboActividadeEconomica.Location = New System.Drawing.Point(5, 160)
        Me.comboActividadeEconomica.Name = "comboActividadeEconomica"
        Me.comboActividadeEconomica.Size = New System.Drawing.Size(611, 21)
        Me.comboActividadeEconomica.TabIndex = 27
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(197, 25)
        Me.Label22.TabIndex = 213
        Me.Label22.Text = "Côdigo da moeda:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboRegime
        '
        Me.comboRegime.BackColor = System.Drawing.SystemColors.Info
        Me.comboRegime.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboRegime.FormattingEnabled = True
        Me.comboRegime.Items.AddRange(New Object() {"Regime Geral", "Regime Simplificado", "Regime de Exclusão"})
        Me.comboRegime.Location = New System.Drawing.Point(211, 101)
        Me.comboRegime.Name = "comboRegime"
        Me.comboRegime.Size = New System.Drawing.Size(405, 25)
        Me.comboRegime.TabIndex = 26
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 101)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(194, 25)
        Me.Label16.TabIndex = 211
        Me.Label16.Text = "Regime do IVA:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(197, 25)
        Me.Label20.TabIndex = 210
        Me.Label20.Text = "Sistema contabilístico:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaLogo
        '
        Me.paginaLogo.Controls.Add(Me.Panel8)
        Me.paginaLogo.Location = New System.Drawing.Point(4, 32)
        Me.paginaLogo.Name = "paginaLogo"
        Me.paginaLogo.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaLogo.Size = New System.Drawing.Size(764, 287)
        Me.paginaLogo.TabIndex = 6
        Me.paginaLogo.Text = "LOGO/FUNDO"
        Me.paginaLogo.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.validadorDeLogo)
        Me.Panel8.Controls.Add(Me.valodadorDeFotoDeFundo)
        Me.Panel8.Controls.Add(Me.PictureBox2)
        Me.Panel8.Controls.Add(Me.botaoSeleccionar2)
        Me.Panel8.Controls.Add(Me.Label19)
        Me.Panel8.Controls.Add(Me.PictureBox1)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.botaoSeleccionar)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(758, 281)
        Me.Panel8.TabIndex = 0
        '
        'validadorDeLogo
        '
        Me.validadorDeLogo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeLogo.ForeColor = System.Drawing.Color.Red
        Me.validadorDeLogo.Location = New System.Drawing.Point(80, 236)
        Me.validadorDeLogo.Name = "validadorDeLogo"
        Me.validadorDeLogo.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeLogo.TabIndex = 298
        Me.validadorDeLogo.Text = "**"
        Me.validadorDeLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'valodadorDeFotoDeFundo
        '
        Me.valodadorDeFotoDeFundo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valodadorDeFotoDeFundo.ForeColor = System.Drawing.Color.Red
        Me.valodadorDeFotoDeFundo.Location = New System.Drawing.Point(375, 236)
        Me.valodadorDeFotoDeFundo.Name = "valodadorDeFotoDeFundo"
        Me.valodadorDeFotoDeFundo.Size = New System.Drawing.Size(31, 20)
        Me.valodadorDeFotoDeFundo.TabIndex = 297
        Me.valodadorDeFotoDeFundo.Text = "**"
        Me.valodadorDeFotoDeFundo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.valodadorDeFotoDeFundo.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(315, 55)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(166, 136)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 248
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'botaoSeleccionar2
        '
        Me.botaoSeleccionar2.AutoSize = True
        Me.botaoSeleccionar2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSeleccionar2.Location = New System.Drawing.Point(356, 202)
        Me.botaoSeleccionar2.Name = "botaoSeleccionar2"
        Me.botaoSeleccionar2.Size = New System.Drawing.Size(82, 17)
        Me.botaoSeleccionar2.TabIndex = 244
        Me.botaoSeleccionar2.TabStop = True
        Me.botaoSeleccionar2.Text = "Seleccionar"
        Me.botaoSeleccionar2.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(312, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(169, 25)
        Me.Label19.TabIndex = 247
        Me.Label19.Text = "Imagem do fundo:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(23, 55)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(190, 136)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 246
        Me.PictureBox1.TabStop = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(22, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(191, 25)
        Me.Label14.TabIndex = 245
        Me.Label14.Text = "Logomarca:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'botaoSeleccionar
        '
        Me.botaoSeleccionar.AutoSize = True
        Me.botaoSeleccionar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSeleccionar.Location = New System.Drawing.Point(28, 202)
        Me.botaoSeleccionar.Name = "botaoSeleccionar"
        Me.botaoSeleccionar.Size = New System.Drawing.Size(173, 17)
        Me.botaoSeleccionar.TabIndex = 242
        Me.botaoSeleccionar.TabStop = True
        Me.botaoSeleccionar.Text = "Buscar Logomarca no PC"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.ImageIndex = 5
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(764, 287)
        Me.TabPage1.TabIndex = 7
        Me.TabPage1.Text = "INFO. BANCÁRIA"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.contentorCentral)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(758, 281)
        Me.Panel7.TabIndex = 1
        '
        'contentorCentral
        '
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(758, 281)
        Me.contentorCentral.TabIndex = 3
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BomC24.png")
        Me.ImageList1.Images.SetKeyName(1, "Informacao24.png")
        Me.ImageList1.Images.SetKeyName(2, "AnexoB24.png")
        Me.ImageList1.Images.SetKeyName(3, "ContactoC24.png")
        Me.ImageList1.Images.SetKeyName(4, "EmailB24.png")
        Me.ImageList1.Images.SetKeyName(5, "EstoqueD24.png")
        Me.ImageList1.Images.SetKeyName(6, "XmlFileA24.png")
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.rodape)
        Me.Panel3.Controls.Add(Me.legendaValidacao)
        Me.Panel3.Controls.Add(Me.botaoEditar)
        Me.Panel3.Controls.Add(Me.botaoAdicionar)
        Me.Panel3.Controls.Add(Me.StatusStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 323)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(772, 49)
        Me.Panel3.TabIndex = 1
        '
        'rodape
        '
        Me.rodape.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCAE, Me.ToolStripStatusLabel2, Me.textoCodigoDoPais})
        Me.rodape.Location = New System.Drawing.Point(475, 43)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(239, 22)
        Me.rodape.TabIndex = 302
        Me.rodape.Text = "StatusStrip1"
        Me.rodape.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel1.Text = "CAE: "
        '
        'rodapeCodigoCAE
        '
        Me.rodapeCodigoCAE.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCAE.Name = "rodapeCodigoCAE"
        Me.rodapeCodigoCAE.Size = New System.Drawing.Size(10, 17)
        Me.rodapeCodigoCAE.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel2.Text = "IdPaís: "
        '
        'textoCodigoDoPais
        '
        Me.textoCodigoDoPais.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoDoPais.ForeColor = System.Drawing.Color.Red
        Me.textoCodigoDoPais.Name = "textoCodigoDoPais"
        Me.textoCodigoDoPais.Size = New System.Drawing.Size(18, 17)
        Me.textoCodigoDoPais.Text = "AO"
        '
        'legendaValidacao
        '
        Me.legendaValidacao.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidacao.Dock = System.Windows.Forms.DockStyle.Left
        Me.legendaValidacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacao.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidacao.Name = "legendaValidacao"
        Me.legendaValidacao.Size = New System.Drawing.Size(475, 49)
        Me.legendaValidacao.TabIndex = 287
        Me.legendaValidacao.Text = "Vazio"
        Me.legendaValidacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.botaoEditar.Location = New System.Drawing.Point(482, 6)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(114, 32)
        Me.botaoEditar.TabIndex = 284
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
        Me.botaoAdicionar.Location = New System.Drawing.Point(605, 6)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(92, 32)
        Me.botaoAdicionar.TabIndex = 283
        Me.botaoAdicionar.Text = "Salvar"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.ToolStripStatusLabel15, Me.ToolStripStatusLabel16, Me.ToolStripStatusLabel17, Me.ToolStripStatusLabel18, Me.ToolStripStatusLabel19, Me.ToolStripStatusLabel20, Me.ToolStripStatusLabel21, Me.ToolStripStatusLabel3, Me.rodapeAlterouRegime})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 50)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(991, 22)
        Me.StatusStrip1.TabIndex = 285
        Me.StatusStrip1.Text = "StatusStrip2"
        Me.StatusStrip1.Visible = False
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
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(95, 17)
        Me.ToolStripStatusLabel20.Text = "Barcode em dia: "
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel21.Text = "False"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(102, 17)
        Me.ToolStripStatusLabel3.Text = "Alterou o regime: "
        '
        'rodapeAlterouRegime
        '
        Me.rodapeAlterouRegime.Name = "rodapeAlterouRegime"
        Me.rodapeAlterouRegime.Size = New System.Drawing.Size(33, 17)
        Me.rodapeAlterouRegime.Text = "False"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemNovo, Me.EditarEsteRegistoToolStripMenuItem, Me.ExcluirEsteRegistoToolStripMenuItem, Me.RecarregarToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(220, 124)
        '
        'itemNovo
        '
        Me.itemNovo.Image = CType(resources.GetObject("itemNovo.Image"), System.Drawing.Image)
        Me.itemNovo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemNovo.Name = "itemNovo"
        Me.itemNovo.Size = New System.Drawing.Size(219, 30)
        Me.itemNovo.Text = "Adicionar novo"
        '
        'EditarEsteRegistoToolStripMenuItem
        '
        Me.EditarEsteRegistoToolStripMenuItem.Image = CType(resources.GetObject("EditarEsteRegistoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditarEsteRegistoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EditarEsteRegistoToolStripMenuItem.Name = "EditarEsteRegistoToolStripMenuItem"
        Me.EditarEsteRegistoToolStripMenuItem.Size = New System.Drawing.Size(219, 30)
        Me.EditarEsteRegistoToolStripMenuItem.Text = "Editar este registo"
        '
        'ExcluirEsteRegistoToolStripMenuItem
        '
        Me.ExcluirEsteRegistoToolStripMenuItem.Image = CType(resources.GetObject("ExcluirEsteRegistoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExcluirEsteRegistoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExcluirEsteRegistoToolStripMenuItem.Name = "ExcluirEsteRegistoToolStripMenuItem"
        Me.ExcluirEsteRegistoToolStripMenuItem.Size = New System.Drawing.Size(219, 30)
        Me.ExcluirEsteRegistoToolStripMenuItem.Text = "Excluir este registo"
        '
        'RecarregarToolStripMenuItem
        '
        Me.RecarregarToolStripMenuItem.Image = CType(resources.GetObject("RecarregarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarToolStripMenuItem.Name = "RecarregarToolStripMenuItem"
        Me.RecarregarToolStripMenuItem.Size = New System.Drawing.Size(219, 30)
        Me.RecarregarToolStripMenuItem.Text = "Recarregar"
        '
        'F00Empresa1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 372)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F00Empresa1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Registo dos dados da empresa"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaBase.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.paginaEndereco.ResumeLayout(False)
        Me.panelDadosDaEmpresa2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paginaContacos.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.paginaAGT.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paginaLogo.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
