Partial Class F02Candidatos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F02Candidatos))
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.mostrador = New System.Windows.Forms.Label()
        Me.botaoPreencherTeste = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaInfoBase = New System.Windows.Forms.TabPage()
        Me.painelInfoGeral = New System.Windows.Forms.Panel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.legendaControlaIdade = New System.Windows.Forms.Label()
        Me.comboLocalEmissao = New System.Windows.Forms.Label()
        Me.validaDataEmissao = New System.Windows.Forms.Label()
        Me.validaBI = New System.Windows.Forms.Label()
        Me.validaDataNascimento = New System.Windows.Forms.Label()
        Me.validaEstadoCivil = New System.Windows.Forms.Label()
        Me.validagenero = New System.Windows.Forms.Label()
        Me.validaMae = New System.Windows.Forms.Label()
        Me.validaPai = New System.Windows.Forms.Label()
        Me.validaNome = New System.Windows.Forms.Label()
        Me.comboProvinciaBI = New System.Windows.Forms.ComboBox()
        Me.textoBi = New System.Windows.Forms.TextBox()
        Me.textoMae = New System.Windows.Forms.TextBox()
        Me.textoPai = New System.Windows.Forms.TextBox()
        Me.textoNome = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboGenero = New System.Windows.Forms.ComboBox()
        Me.textoEstadoCivil = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.textoDataBi = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.textoDatanascimento = New System.Windows.Forms.DateTimePicker()
        Me.paginaInfoContacto = New System.Windows.Forms.TabPage()
        Me.painelInfo2 = New System.Windows.Forms.Panel()
        Me.textoNaturalidade = New System.Windows.Forms.TextBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.validaEmail = New System.Windows.Forms.Label()
        Me.validaTelefone = New System.Windows.Forms.Label()
        Me.validaMunicipio = New System.Windows.Forms.Label()
        Me.comboMunicipio = New System.Windows.Forms.ComboBox()
        Me.textoEmail = New System.Windows.Forms.TextBox()
        Me.textoTelefone = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.validaProvincia = New System.Windows.Forms.Label()
        Me.comboProvincia = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.validaMorada = New System.Windows.Forms.Label()
        Me.validaNaturalidade = New System.Windows.Forms.Label()
        Me.textoMorada = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.paginaInfoProfissional = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboCategorias = New System.Windows.Forms.ComboBox()
        Me.textoAreaFormacao = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.legendaMensagemDaIdade = New System.Windows.Forms.Label()
        Me.validaFoto = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.FotoFuncionario = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMinimaRH = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMaximaRH = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMinima = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMaxima = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.validaCategoria = New System.Windows.Forms.Label()
        Me.validaAreaFormacao = New System.Windows.Forms.Label()
        Me.botaoGerirAreas = New System.Windows.Forms.LinkLabel()
        Me.botaoGerirCategoria = New System.Windows.Forms.LinkLabel()
        Me.textoNivelAcademico = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.textoObservacao = New System.Windows.Forms.RichTextBox()
        Me.validaObservacao = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.validaNivel = New System.Windows.Forms.Label()
        Me.legendaEstado = New System.Windows.Forms.Label()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaInfoBase.SuspendLayout()
        Me.painelInfoGeral.SuspendLayout()
        Me.paginaInfoContacto.SuspendLayout()
        Me.painelInfo2.SuspendLayout()
        Me.paginaInfoProfissional.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape1.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.botaoEditar)
        Me.Panel6.Controls.Add(Me.botaoAdicionar)
        Me.Panel6.Controls.Add(Me.mostrador)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(802, 53)
        Me.Panel6.TabIndex = 22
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
        Me.botaoEditar.Location = New System.Drawing.Point(109, 8)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(120, 35)
        Me.botaoEditar.TabIndex = 258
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
        Me.botaoAdicionar.Location = New System.Drawing.Point(5, 9)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(98, 35)
        Me.botaoAdicionar.TabIndex = 257
        Me.botaoAdicionar.Text = "Salvar"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'mostrador
        '
        Me.mostrador.BackColor = System.Drawing.Color.Transparent
        Me.mostrador.Dock = System.Windows.Forms.DockStyle.Right
        Me.mostrador.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mostrador.Location = New System.Drawing.Point(462, 0)
        Me.mostrador.Name = "mostrador"
        Me.mostrador.Size = New System.Drawing.Size(340, 53)
        Me.mostrador.TabIndex = 287
        Me.mostrador.Text = "---"
        Me.mostrador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoPreencherTeste
        '
        Me.botaoPreencherTeste.AutoSize = True
        Me.botaoPreencherTeste.Location = New System.Drawing.Point(28, 180)
        Me.botaoPreencherTeste.Name = "botaoPreencherTeste"
        Me.botaoPreencherTeste.Size = New System.Drawing.Size(63, 16)
        Me.botaoPreencherTeste.TabIndex = 169
        Me.botaoPreencherTeste.TabStop = True
        Me.botaoPreencherTeste.Text = "Preencher"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(802, 383)
        Me.Panel1.TabIndex = 97
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(802, 330)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.TabControl1)
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(802, 330)
        Me.GroupBox3.TabIndex = 197
        Me.GroupBox3.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.paginaInfoBase)
        Me.TabControl1.Controls.Add(Me.paginaInfoContacto)
        Me.TabControl1.Controls.Add(Me.paginaInfoProfissional)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 17)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 4)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(658, 310)
        Me.TabControl1.TabIndex = 257
        '
        'paginaInfoBase
        '
        Me.paginaInfoBase.Controls.Add(Me.painelInfoGeral)
        Me.paginaInfoBase.ImageIndex = 2
        Me.paginaInfoBase.Location = New System.Drawing.Point(4, 30)
        Me.paginaInfoBase.Name = "paginaInfoBase"
        Me.paginaInfoBase.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaInfoBase.Size = New System.Drawing.Size(650, 276)
        Me.paginaInfoBase.TabIndex = 0
        Me.paginaInfoBase.Text = "DADOS PESSOAIS"
        Me.paginaInfoBase.UseVisualStyleBackColor = True
        '
        'painelInfoGeral
        '
        Me.painelInfoGeral.BackColor = System.Drawing.Color.White
        Me.painelInfoGeral.Controls.Add(Me.LinkLabel5)
        Me.painelInfoGeral.Controls.Add(Me.legendaControlaIdade)
        Me.painelInfoGeral.Controls.Add(Me.comboLocalEmissao)
        Me.painelInfoGeral.Controls.Add(Me.validaDataEmissao)
        Me.painelInfoGeral.Controls.Add(Me.validaBI)
        Me.painelInfoGeral.Controls.Add(Me.validaDataNascimento)
        Me.painelInfoGeral.Controls.Add(Me.validaEstadoCivil)
        Me.painelInfoGeral.Controls.Add(Me.validagenero)
        Me.painelInfoGeral.Controls.Add(Me.validaMae)
        Me.painelInfoGeral.Controls.Add(Me.validaPai)
        Me.painelInfoGeral.Controls.Add(Me.validaNome)
        Me.painelInfoGeral.Controls.Add(Me.comboProvinciaBI)
        Me.painelInfoGeral.Controls.Add(Me.textoBi)
        Me.painelInfoGeral.Controls.Add(Me.textoMae)
        Me.painelInfoGeral.Controls.Add(Me.textoPai)
        Me.painelInfoGeral.Controls.Add(Me.textoNome)
        Me.painelInfoGeral.Controls.Add(Me.Label4)
        Me.painelInfoGeral.Controls.Add(Me.comboGenero)
        Me.painelInfoGeral.Controls.Add(Me.textoEstadoCivil)
        Me.painelInfoGeral.Controls.Add(Me.Label1)
        Me.painelInfoGeral.Controls.Add(Me.Label2)
        Me.painelInfoGeral.Controls.Add(Me.Label3)
        Me.painelInfoGeral.Controls.Add(Me.Label7)
        Me.painelInfoGeral.Controls.Add(Me.Label14)
        Me.painelInfoGeral.Controls.Add(Me.Label6)
        Me.painelInfoGeral.Controls.Add(Me.Label18)
        Me.painelInfoGeral.Controls.Add(Me.textoDataBi)
        Me.painelInfoGeral.Controls.Add(Me.Label15)
        Me.painelInfoGeral.Controls.Add(Me.textoDatanascimento)
        Me.painelInfoGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelInfoGeral.Location = New System.Drawing.Point(3, 3)
        Me.painelInfoGeral.Name = "painelInfoGeral"
        Me.painelInfoGeral.Size = New System.Drawing.Size(644, 270)
        Me.painelInfoGeral.TabIndex = 1
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(459, 241)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(32, 15)
        Me.LinkLabel5.TabIndex = 314
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Gerir"
        '
        'legendaControlaIdade
        '
        Me.legendaControlaIdade.BackColor = System.Drawing.Color.Transparent
        Me.legendaControlaIdade.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaControlaIdade.Location = New System.Drawing.Point(271, 145)
        Me.legendaControlaIdade.Name = "legendaControlaIdade"
        Me.legendaControlaIdade.Size = New System.Drawing.Size(144, 23)
        Me.legendaControlaIdade.TabIndex = 288
        Me.legendaControlaIdade.Text = "---"
        Me.legendaControlaIdade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboLocalEmissao
        '
        Me.comboLocalEmissao.BackColor = System.Drawing.Color.Transparent
        Me.comboLocalEmissao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboLocalEmissao.ForeColor = System.Drawing.Color.Red
        Me.comboLocalEmissao.Location = New System.Drawing.Point(421, 235)
        Me.comboLocalEmissao.Name = "comboLocalEmissao"
        Me.comboLocalEmissao.Size = New System.Drawing.Size(32, 25)
        Me.comboLocalEmissao.TabIndex = 274
        Me.comboLocalEmissao.Text = "**"
        Me.comboLocalEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.comboLocalEmissao.Visible = False
        '
        'validaDataEmissao
        '
        Me.validaDataEmissao.BackColor = System.Drawing.Color.Transparent
        Me.validaDataEmissao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaDataEmissao.ForeColor = System.Drawing.Color.Red
        Me.validaDataEmissao.Location = New System.Drawing.Point(272, 203)
        Me.validaDataEmissao.Name = "validaDataEmissao"
        Me.validaDataEmissao.Size = New System.Drawing.Size(32, 23)
        Me.validaDataEmissao.TabIndex = 273
        Me.validaDataEmissao.Text = "**"
        Me.validaDataEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaDataEmissao.Visible = False
        '
        'validaBI
        '
        Me.validaBI.BackColor = System.Drawing.Color.Transparent
        Me.validaBI.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaBI.ForeColor = System.Drawing.Color.Red
        Me.validaBI.Location = New System.Drawing.Point(421, 175)
        Me.validaBI.Name = "validaBI"
        Me.validaBI.Size = New System.Drawing.Size(32, 23)
        Me.validaBI.TabIndex = 272
        Me.validaBI.Text = "**"
        Me.validaBI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaBI.Visible = False
        '
        'validaDataNascimento
        '
        Me.validaDataNascimento.BackColor = System.Drawing.Color.Transparent
        Me.validaDataNascimento.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaDataNascimento.ForeColor = System.Drawing.Color.Red
        Me.validaDataNascimento.Location = New System.Drawing.Point(421, 144)
        Me.validaDataNascimento.Name = "validaDataNascimento"
        Me.validaDataNascimento.Size = New System.Drawing.Size(32, 23)
        Me.validaDataNascimento.TabIndex = 271
        Me.validaDataNascimento.Text = "**"
        Me.validaDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaDataNascimento.Visible = False
        '
        'validaEstadoCivil
        '
        Me.validaEstadoCivil.BackColor = System.Drawing.Color.Transparent
        Me.validaEstadoCivil.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaEstadoCivil.ForeColor = System.Drawing.Color.Red
        Me.validaEstadoCivil.Location = New System.Drawing.Point(421, 116)
        Me.validaEstadoCivil.Name = "validaEstadoCivil"
        Me.validaEstadoCivil.Size = New System.Drawing.Size(32, 23)
        Me.validaEstadoCivil.TabIndex = 270
        Me.validaEstadoCivil.Text = "**"
        Me.validaEstadoCivil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaEstadoCivil.Visible = False
        '
        'validagenero
        '
        Me.validagenero.BackColor = System.Drawing.Color.Transparent
        Me.validagenero.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validagenero.ForeColor = System.Drawing.Color.Red
        Me.validagenero.Location = New System.Drawing.Point(421, 85)
        Me.validagenero.Name = "validagenero"
        Me.validagenero.Size = New System.Drawing.Size(32, 23)
        Me.validagenero.TabIndex = 269
        Me.validagenero.Text = "**"
        Me.validagenero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validagenero.Visible = False
        '
        'validaMae
        '
        Me.validaMae.BackColor = System.Drawing.Color.Transparent
        Me.validaMae.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMae.ForeColor = System.Drawing.Color.Red
        Me.validaMae.Location = New System.Drawing.Point(421, 58)
        Me.validaMae.Name = "validaMae"
        Me.validaMae.Size = New System.Drawing.Size(32, 23)
        Me.validaMae.TabIndex = 268
        Me.validaMae.Text = "**"
        Me.validaMae.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaMae.Visible = False
        '
        'validaPai
        '
        Me.validaPai.BackColor = System.Drawing.Color.Transparent
        Me.validaPai.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPai.ForeColor = System.Drawing.Color.Red
        Me.validaPai.Location = New System.Drawing.Point(421, 33)
        Me.validaPai.Name = "validaPai"
        Me.validaPai.Size = New System.Drawing.Size(32, 23)
        Me.validaPai.TabIndex = 267
        Me.validaPai.Text = "**"
        Me.validaPai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaPai.Visible = False
        '
        'validaNome
        '
        Me.validaNome.BackColor = System.Drawing.Color.Transparent
        Me.validaNome.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNome.ForeColor = System.Drawing.Color.Red
        Me.validaNome.Location = New System.Drawing.Point(421, 6)
        Me.validaNome.Name = "validaNome"
        Me.validaNome.Size = New System.Drawing.Size(32, 23)
        Me.validaNome.TabIndex = 266
        Me.validaNome.Text = "**"
        Me.validaNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNome.Visible = False
        '
        'comboProvinciaBI
        '
        Me.comboProvinciaBI.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProvinciaBI.FormattingEnabled = True
        Me.comboProvinciaBI.Items.AddRange(New Object() {"Basico", "Ensino Médio", "Bacharel", "Licenciado", "Mestrado", "Pós graduado", "Doutor"})
        Me.comboProvinciaBI.Location = New System.Drawing.Point(150, 235)
        Me.comboProvinciaBI.Name = "comboProvinciaBI"
        Me.comboProvinciaBI.Size = New System.Drawing.Size(265, 25)
        Me.comboProvinciaBI.TabIndex = 263
        '
        'textoBi
        '
        Me.textoBi.Location = New System.Drawing.Point(147, 174)
        Me.textoBi.MaxLength = 14
        Me.textoBi.Name = "textoBi"
        Me.textoBi.Size = New System.Drawing.Size(268, 21)
        Me.textoBi.TabIndex = 255
        '
        'textoMae
        '
        Me.textoMae.Location = New System.Drawing.Point(147, 58)
        Me.textoMae.Name = "textoMae"
        Me.textoMae.Size = New System.Drawing.Size(268, 21)
        Me.textoMae.TabIndex = 254
        '
        'textoPai
        '
        Me.textoPai.Location = New System.Drawing.Point(147, 32)
        Me.textoPai.Name = "textoPai"
        Me.textoPai.Size = New System.Drawing.Size(268, 21)
        Me.textoPai.TabIndex = 253
        '
        'textoNome
        '
        Me.textoNome.Location = New System.Drawing.Point(147, 6)
        Me.textoNome.Name = "textoNome"
        Me.textoNome.Size = New System.Drawing.Size(268, 21)
        Me.textoNome.TabIndex = 252
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 25)
        Me.Label4.TabIndex = 236
        Me.Label4.Text = "Estado civil:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboGenero
        '
        Me.comboGenero.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboGenero.FormattingEnabled = True
        Me.comboGenero.Items.AddRange(New Object() {"M", "F"})
        Me.comboGenero.Location = New System.Drawing.Point(147, 84)
        Me.comboGenero.Name = "comboGenero"
        Me.comboGenero.Size = New System.Drawing.Size(268, 24)
        Me.comboGenero.TabIndex = 4
        '
        'textoEstadoCivil
        '
        Me.textoEstadoCivil.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEstadoCivil.FormattingEnabled = True
        Me.textoEstadoCivil.Items.AddRange(New Object() {"Solteiro", "Casado", "Viúvo", "União defacto"})
        Me.textoEstadoCivil.Location = New System.Drawing.Point(147, 114)
        Me.textoEstadoCivil.Name = "textoEstadoCivil"
        Me.textoEstadoCivil.Size = New System.Drawing.Size(268, 25)
        Me.textoEstadoCivil.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 20)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Nome completo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 21)
        Me.Label2.TabIndex = 233
        Me.Label2.Text = "Nome do pai:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 21)
        Me.Label3.TabIndex = 234
        Me.Label3.Text = "Nome da Mãe:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(141, 21)
        Me.Label7.TabIndex = 235
        Me.Label7.Text = "Genero:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 202)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(141, 24)
        Me.Label14.TabIndex = 240
        Me.Label14.Text = "Dat. emissão:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 24)
        Me.Label6.TabIndex = 237
        Me.Label6.Text = "Data de nasc:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 173)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(141, 23)
        Me.Label18.TabIndex = 238
        Me.Label18.Text = "Nº do B. I:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataBi
        '
        Me.textoDataBi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataBi.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataBi.Location = New System.Drawing.Point(147, 202)
        Me.textoDataBi.Name = "textoDataBi"
        Me.textoDataBi.Size = New System.Drawing.Size(119, 23)
        Me.textoDataBi.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 235)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(141, 23)
        Me.Label15.TabIndex = 239
        Me.Label15.Text = "Local de emissão:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDatanascimento
        '
        Me.textoDatanascimento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDatanascimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDatanascimento.Location = New System.Drawing.Point(147, 144)
        Me.textoDatanascimento.Name = "textoDatanascimento"
        Me.textoDatanascimento.Size = New System.Drawing.Size(119, 23)
        Me.textoDatanascimento.TabIndex = 6
        '
        'paginaInfoContacto
        '
        Me.paginaInfoContacto.Controls.Add(Me.painelInfo2)
        Me.paginaInfoContacto.ImageIndex = 0
        Me.paginaInfoContacto.Location = New System.Drawing.Point(4, 30)
        Me.paginaInfoContacto.Name = "paginaInfoContacto"
        Me.paginaInfoContacto.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaInfoContacto.Size = New System.Drawing.Size(650, 276)
        Me.paginaInfoContacto.TabIndex = 1
        Me.paginaInfoContacto.Text = "ENDEREÇO/CONTACTO"
        Me.paginaInfoContacto.UseVisualStyleBackColor = True
        '
        'painelInfo2
        '
        Me.painelInfo2.BackColor = System.Drawing.Color.White
        Me.painelInfo2.Controls.Add(Me.textoNaturalidade)
        Me.painelInfo2.Controls.Add(Me.LinkLabel4)
        Me.painelInfo2.Controls.Add(Me.validaEmail)
        Me.painelInfo2.Controls.Add(Me.validaTelefone)
        Me.painelInfo2.Controls.Add(Me.validaMunicipio)
        Me.painelInfo2.Controls.Add(Me.comboMunicipio)
        Me.painelInfo2.Controls.Add(Me.textoEmail)
        Me.painelInfo2.Controls.Add(Me.textoTelefone)
        Me.painelInfo2.Controls.Add(Me.Label21)
        Me.painelInfo2.Controls.Add(Me.Label12)
        Me.painelInfo2.Controls.Add(Me.Label11)
        Me.painelInfo2.Controls.Add(Me.LinkLabel3)
        Me.painelInfo2.Controls.Add(Me.validaProvincia)
        Me.painelInfo2.Controls.Add(Me.comboProvincia)
        Me.painelInfo2.Controls.Add(Me.Label20)
        Me.painelInfo2.Controls.Add(Me.validaMorada)
        Me.painelInfo2.Controls.Add(Me.validaNaturalidade)
        Me.painelInfo2.Controls.Add(Me.textoMorada)
        Me.painelInfo2.Controls.Add(Me.Label19)
        Me.painelInfo2.Controls.Add(Me.Label10)
        Me.painelInfo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelInfo2.Location = New System.Drawing.Point(3, 3)
        Me.painelInfo2.Name = "painelInfo2"
        Me.painelInfo2.Size = New System.Drawing.Size(644, 270)
        Me.painelInfo2.TabIndex = 2
        '
        'textoNaturalidade
        '
        Me.textoNaturalidade.Location = New System.Drawing.Point(139, 21)
        Me.textoNaturalidade.Name = "textoNaturalidade"
        Me.textoNaturalidade.Size = New System.Drawing.Size(279, 21)
        Me.textoNaturalidade.TabIndex = 327
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(464, 112)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(32, 15)
        Me.LinkLabel4.TabIndex = 324
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Gerir"
        '
        'validaEmail
        '
        Me.validaEmail.BackColor = System.Drawing.Color.Transparent
        Me.validaEmail.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaEmail.ForeColor = System.Drawing.Color.Green
        Me.validaEmail.Location = New System.Drawing.Point(426, 165)
        Me.validaEmail.Name = "validaEmail"
        Me.validaEmail.Size = New System.Drawing.Size(32, 21)
        Me.validaEmail.TabIndex = 323
        Me.validaEmail.Text = "**"
        Me.validaEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaEmail.Visible = False
        '
        'validaTelefone
        '
        Me.validaTelefone.BackColor = System.Drawing.Color.Transparent
        Me.validaTelefone.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaTelefone.ForeColor = System.Drawing.Color.Red
        Me.validaTelefone.Location = New System.Drawing.Point(426, 137)
        Me.validaTelefone.Name = "validaTelefone"
        Me.validaTelefone.Size = New System.Drawing.Size(32, 21)
        Me.validaTelefone.TabIndex = 322
        Me.validaTelefone.Text = "**"
        Me.validaTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaTelefone.Visible = False
        '
        'validaMunicipio
        '
        Me.validaMunicipio.BackColor = System.Drawing.Color.Transparent
        Me.validaMunicipio.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMunicipio.ForeColor = System.Drawing.Color.Red
        Me.validaMunicipio.Location = New System.Drawing.Point(426, 106)
        Me.validaMunicipio.Name = "validaMunicipio"
        Me.validaMunicipio.Size = New System.Drawing.Size(32, 25)
        Me.validaMunicipio.TabIndex = 321
        Me.validaMunicipio.Text = "**"
        Me.validaMunicipio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaMunicipio.Visible = False
        '
        'comboMunicipio
        '
        Me.comboMunicipio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMunicipio.FormattingEnabled = True
        Me.comboMunicipio.Location = New System.Drawing.Point(139, 106)
        Me.comboMunicipio.Name = "comboMunicipio"
        Me.comboMunicipio.Size = New System.Drawing.Size(279, 25)
        Me.comboMunicipio.TabIndex = 320
        '
        'textoEmail
        '
        Me.textoEmail.Location = New System.Drawing.Point(139, 165)
        Me.textoEmail.Name = "textoEmail"
        Me.textoEmail.Size = New System.Drawing.Size(279, 21)
        Me.textoEmail.TabIndex = 319
        '
        'textoTelefone
        '
        Me.textoTelefone.Location = New System.Drawing.Point(139, 137)
        Me.textoTelefone.Name = "textoTelefone"
        Me.textoTelefone.Size = New System.Drawing.Size(279, 21)
        Me.textoTelefone.TabIndex = 318
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(16, 165)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(114, 21)
        Me.Label21.TabIndex = 317
        Me.Label21.Text = "Email:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 21)
        Me.Label12.TabIndex = 316
        Me.Label12.Text = "Telefone:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 25)
        Me.Label11.TabIndex = 315
        Me.Label11.Text = "Município:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(464, 83)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(32, 15)
        Me.LinkLabel3.TabIndex = 314
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Gerir"
        '
        'validaProvincia
        '
        Me.validaProvincia.BackColor = System.Drawing.Color.Transparent
        Me.validaProvincia.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaProvincia.ForeColor = System.Drawing.Color.Red
        Me.validaProvincia.Location = New System.Drawing.Point(426, 76)
        Me.validaProvincia.Name = "validaProvincia"
        Me.validaProvincia.Size = New System.Drawing.Size(32, 23)
        Me.validaProvincia.TabIndex = 285
        Me.validaProvincia.Text = "**"
        Me.validaProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaProvincia.Visible = False
        '
        'comboProvincia
        '
        Me.comboProvincia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProvincia.FormattingEnabled = True
        Me.comboProvincia.Items.AddRange(New Object() {"Basico", "Ensino Médio", "Bacharel", "Licenciado", "Mestrado", "Pós graduado", "Doutor"})
        Me.comboProvincia.Location = New System.Drawing.Point(139, 74)
        Me.comboProvincia.Name = "comboProvincia"
        Me.comboProvincia.Size = New System.Drawing.Size(279, 25)
        Me.comboProvincia.TabIndex = 284
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(16, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 25)
        Me.Label20.TabIndex = 283
        Me.Label20.Text = "Província:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaMorada
        '
        Me.validaMorada.BackColor = System.Drawing.Color.Transparent
        Me.validaMorada.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMorada.ForeColor = System.Drawing.Color.Red
        Me.validaMorada.Location = New System.Drawing.Point(426, 48)
        Me.validaMorada.Name = "validaMorada"
        Me.validaMorada.Size = New System.Drawing.Size(32, 21)
        Me.validaMorada.TabIndex = 282
        Me.validaMorada.Text = "**"
        Me.validaMorada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaMorada.Visible = False
        '
        'validaNaturalidade
        '
        Me.validaNaturalidade.BackColor = System.Drawing.Color.Transparent
        Me.validaNaturalidade.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNaturalidade.ForeColor = System.Drawing.Color.Red
        Me.validaNaturalidade.Location = New System.Drawing.Point(427, 21)
        Me.validaNaturalidade.Name = "validaNaturalidade"
        Me.validaNaturalidade.Size = New System.Drawing.Size(32, 21)
        Me.validaNaturalidade.TabIndex = 281
        Me.validaNaturalidade.Text = "**"
        Me.validaNaturalidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNaturalidade.Visible = False
        '
        'textoMorada
        '
        Me.textoMorada.Location = New System.Drawing.Point(139, 48)
        Me.textoMorada.Name = "textoMorada"
        Me.textoMorada.Size = New System.Drawing.Size(279, 21)
        Me.textoMorada.TabIndex = 279
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(16, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(114, 25)
        Me.Label19.TabIndex = 278
        Me.Label19.Text = "Naturalidade:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 21)
        Me.Label10.TabIndex = 277
        Me.Label10.Text = "Morada:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaInfoProfissional
        '
        Me.paginaInfoProfissional.Controls.Add(Me.Panel4)
        Me.paginaInfoProfissional.ImageIndex = 1
        Me.paginaInfoProfissional.Location = New System.Drawing.Point(4, 30)
        Me.paginaInfoProfissional.Name = "paginaInfoProfissional"
        Me.paginaInfoProfissional.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaInfoProfissional.Size = New System.Drawing.Size(650, 276)
        Me.paginaInfoProfissional.TabIndex = 2
        Me.paginaInfoProfissional.Text = "ACADÊMICOS/PROFISSIONAL"
        Me.paginaInfoProfissional.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.botaoGerirCategoria)
        Me.Panel4.Controls.Add(Me.botaoGerirAreas)
        Me.Panel4.Controls.Add(Me.validaAreaFormacao)
        Me.Panel4.Controls.Add(Me.legendaEstado)
        Me.Panel4.Controls.Add(Me.validaCategoria)
        Me.Panel4.Controls.Add(Me.validaNivel)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.validaObservacao)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.textoObservacao)
        Me.Panel4.Controls.Add(Me.ComboCategorias)
        Me.Panel4.Controls.Add(Me.textoAreaFormacao)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.textoNivelAcademico)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(644, 270)
        Me.Panel4.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(153, 26)
        Me.Label9.TabIndex = 292
        Me.Label9.Text = "Área formação:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboCategorias
        '
        Me.ComboCategorias.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboCategorias.FormattingEnabled = True
        Me.ComboCategorias.Location = New System.Drawing.Point(163, 44)
        Me.ComboCategorias.Name = "ComboCategorias"
        Me.ComboCategorias.Size = New System.Drawing.Size(335, 25)
        Me.ComboCategorias.TabIndex = 288
        '
        'textoAreaFormacao
        '
        Me.textoAreaFormacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAreaFormacao.FormattingEnabled = True
        Me.textoAreaFormacao.Items.AddRange(New Object() {"Ensino geral", "Informática", "Contabilidade e Gestão", "Economia", "Electricidade"})
        Me.textoAreaFormacao.Location = New System.Drawing.Point(162, 11)
        Me.textoAreaFormacao.Name = "textoAreaFormacao"
        Me.textoAreaFormacao.Size = New System.Drawing.Size(336, 25)
        Me.textoAreaFormacao.TabIndex = 287
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.legendaMensagemDaIdade)
        Me.Panel3.Controls.Add(Me.validaFoto)
        Me.Panel3.Controls.Add(Me.LinkLabel1)
        Me.Panel3.Controls.Add(Me.botaoPreencherTeste)
        Me.Panel3.Controls.Add(Me.FotoFuncionario)
        Me.Panel3.Controls.Add(Me.LinkLabel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(661, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(138, 310)
        Me.Panel3.TabIndex = 254
        '
        'legendaMensagemDaIdade
        '
        Me.legendaMensagemDaIdade.BackColor = System.Drawing.Color.Transparent
        Me.legendaMensagemDaIdade.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaMensagemDaIdade.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMensagemDaIdade.ForeColor = System.Drawing.Color.Red
        Me.legendaMensagemDaIdade.Location = New System.Drawing.Point(0, 208)
        Me.legendaMensagemDaIdade.Name = "legendaMensagemDaIdade"
        Me.legendaMensagemDaIdade.Size = New System.Drawing.Size(138, 102)
        Me.legendaMensagemDaIdade.TabIndex = 282
        Me.legendaMensagemDaIdade.Text = "**"
        Me.legendaMensagemDaIdade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaMensagemDaIdade.Visible = False
        '
        'validaFoto
        '
        Me.validaFoto.BackColor = System.Drawing.Color.Transparent
        Me.validaFoto.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaFoto.ForeColor = System.Drawing.Color.Green
        Me.validaFoto.Location = New System.Drawing.Point(41, 156)
        Me.validaFoto.Name = "validaFoto"
        Me.validaFoto.Size = New System.Drawing.Size(32, 23)
        Me.validaFoto.TabIndex = 281
        Me.validaFoto.Text = "**"
        Me.validaFoto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaFoto.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Californian FB", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(28, 134)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(64, 14)
        Me.LinkLabel1.TabIndex = 21
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Tirar foto"
        '
        'FotoFuncionario
        '
        Me.FotoFuncionario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FotoFuncionario.Dock = System.Windows.Forms.DockStyle.Top
        Me.FotoFuncionario.Location = New System.Drawing.Point(0, 0)
        Me.FotoFuncionario.Name = "FotoFuncionario"
        Me.FotoFuncionario.Size = New System.Drawing.Size(138, 107)
        Me.FotoFuncionario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoFuncionario.TabIndex = 225
        Me.FotoFuncionario.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Californian FB", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(28, 111)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(71, 14)
        Me.LinkLabel2.TabIndex = 20
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Buscar Foto"
        '
        'rodape1
        '
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel23, Me.rodapeIdadeMinimaRH, Me.ToolStripStatusLabel24, Me.rodapeIdadeMaximaRH, Me.ToolStripStatusLabel1, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel6, Me.rodapeCodigoFuncao})
        Me.rodape1.Location = New System.Drawing.Point(0, 361)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(802, 22)
        Me.rodape1.TabIndex = 301
        Me.rodape1.Text = "StatusStrip2"
        Me.rodape1.Visible = False
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel23.Text = "RH>> Mín: "
        '
        'rodapeIdadeMinimaRH
        '
        Me.rodapeIdadeMinimaRH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMinimaRH.ForeColor = System.Drawing.Color.Red
        Me.rodapeIdadeMinimaRH.Name = "rodapeIdadeMinimaRH"
        Me.rodapeIdadeMinimaRH.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdadeMinimaRH.Text = "Vazio"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel24.Text = "Máx:"
        '
        'rodapeIdadeMaximaRH
        '
        Me.rodapeIdadeMaximaRH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMaximaRH.ForeColor = System.Drawing.Color.Green
        Me.rodapeIdadeMaximaRH.Name = "rodapeIdadeMaximaRH"
        Me.rodapeIdadeMaximaRH.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdadeMaximaRH.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel1.Text = "Id:"
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel6.Text = "IdFuncao:"
        '
        'rodapeCodigoFuncao
        '
        Me.rodapeCodigoFuncao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncao.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoFuncao.Name = "rodapeCodigoFuncao"
        Me.rodapeCodigoFuncao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFuncao.Text = "Vazio"
        '
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.ToolStripStatusLabel15, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel4, Me.rodapeIdadeMinima, Me.ToolStripStatusLabel2, Me.rodapeIdade, Me.ToolStripStatusLabel5, Me.rodapeIdadeMaxima})
        Me.rodape2.Location = New System.Drawing.Point(0, 349)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(802, 22)
        Me.rodape2.TabIndex = 302
        Me.rodape2.Text = "StatusStrip1"
        Me.rodape2.Visible = False
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel10.Text = "CATEGORIA >>"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel15.Text = "Cat:"
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoria.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoria.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(66, 17)
        Me.ToolStripStatusLabel4.Text = "Idade Mín: "
        '
        'rodapeIdadeMinima
        '
        Me.rodapeIdadeMinima.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMinima.ForeColor = System.Drawing.Color.Green
        Me.rodapeIdadeMinima.Name = "rodapeIdadeMinima"
        Me.rodapeIdadeMinima.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdadeMinima.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel2.Text = "  Idade: "
        '
        'rodapeIdade
        '
        Me.rodapeIdade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdade.ForeColor = System.Drawing.Color.Red
        Me.rodapeIdade.Name = "rodapeIdade"
        Me.rodapeIdade.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdade.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel5.Text = "Idade Max:"
        '
        'rodapeIdadeMaxima
        '
        Me.rodapeIdadeMaxima.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMaxima.ForeColor = System.Drawing.Color.Green
        Me.rodapeIdadeMaxima.Name = "rodapeIdadeMaxima"
        Me.rodapeIdadeMaxima.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdadeMaxima.Text = "Vazio"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(153, 25)
        Me.Label17.TabIndex = 293
        Me.Label17.Text = "Categoria:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaCategoria
        '
        Me.validaCategoria.BackColor = System.Drawing.Color.Transparent
        Me.validaCategoria.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCategoria.ForeColor = System.Drawing.Color.Red
        Me.validaCategoria.Location = New System.Drawing.Point(514, 50)
        Me.validaCategoria.Name = "validaCategoria"
        Me.validaCategoria.Size = New System.Drawing.Size(32, 23)
        Me.validaCategoria.TabIndex = 296
        Me.validaCategoria.Text = "**"
        Me.validaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaCategoria.Visible = False
        '
        'validaAreaFormacao
        '
        Me.validaAreaFormacao.BackColor = System.Drawing.Color.Transparent
        Me.validaAreaFormacao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaAreaFormacao.ForeColor = System.Drawing.Color.Red
        Me.validaAreaFormacao.Location = New System.Drawing.Point(514, 14)
        Me.validaAreaFormacao.Name = "validaAreaFormacao"
        Me.validaAreaFormacao.Size = New System.Drawing.Size(32, 23)
        Me.validaAreaFormacao.TabIndex = 297
        Me.validaAreaFormacao.Text = "**"
        Me.validaAreaFormacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaAreaFormacao.Visible = False
        '
        'botaoGerirAreas
        '
        Me.botaoGerirAreas.AutoSize = True
        Me.botaoGerirAreas.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGerirAreas.Location = New System.Drawing.Point(555, 19)
        Me.botaoGerirAreas.Name = "botaoGerirAreas"
        Me.botaoGerirAreas.Size = New System.Drawing.Size(32, 15)
        Me.botaoGerirAreas.TabIndex = 315
        Me.botaoGerirAreas.TabStop = True
        Me.botaoGerirAreas.Text = "Gerir"
        '
        'botaoGerirCategoria
        '
        Me.botaoGerirCategoria.AutoSize = True
        Me.botaoGerirCategoria.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGerirCategoria.Location = New System.Drawing.Point(552, 50)
        Me.botaoGerirCategoria.Name = "botaoGerirCategoria"
        Me.botaoGerirCategoria.Size = New System.Drawing.Size(32, 15)
        Me.botaoGerirCategoria.TabIndex = 316
        Me.botaoGerirCategoria.TabStop = True
        Me.botaoGerirCategoria.Text = "Gerir"
        '
        'textoNivelAcademico
        '
        Me.textoNivelAcademico.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNivelAcademico.FormattingEnabled = True
        Me.textoNivelAcademico.Items.AddRange(New Object() {"Basico", "Ensino Médio", "Bacharel", "Licenciado", "Mestrado", "Pós graduado", "Doutor"})
        Me.textoNivelAcademico.Location = New System.Drawing.Point(162, 78)
        Me.textoNivelAcademico.Name = "textoNivelAcademico"
        Me.textoNivelAcademico.Size = New System.Drawing.Size(336, 25)
        Me.textoNivelAcademico.TabIndex = 286
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 112)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(153, 46)
        Me.Label24.TabIndex = 290
        Me.Label24.Text = "Observaçaõ:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(153, 26)
        Me.Label8.TabIndex = 291
        Me.Label8.Text = "Nível acadêmico:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoObservacao
        '
        Me.textoObservacao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoObservacao.Location = New System.Drawing.Point(162, 109)
        Me.textoObservacao.Name = "textoObservacao"
        Me.textoObservacao.Size = New System.Drawing.Size(336, 49)
        Me.textoObservacao.TabIndex = 289
        Me.textoObservacao.Text = ""
        '
        'validaObservacao
        '
        Me.validaObservacao.BackColor = System.Drawing.Color.Transparent
        Me.validaObservacao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaObservacao.ForeColor = System.Drawing.Color.Green
        Me.validaObservacao.Location = New System.Drawing.Point(514, 127)
        Me.validaObservacao.Name = "validaObservacao"
        Me.validaObservacao.Size = New System.Drawing.Size(32, 23)
        Me.validaObservacao.TabIndex = 294
        Me.validaObservacao.Text = "**"
        Me.validaObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaObservacao.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 24)
        Me.Label5.TabIndex = 226
        Me.Label5.Text = "Estado:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        'validaNivel
        '
        Me.validaNivel.BackColor = System.Drawing.Color.Transparent
        Me.validaNivel.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNivel.ForeColor = System.Drawing.Color.Red
        Me.validaNivel.Location = New System.Drawing.Point(514, 85)
        Me.validaNivel.Name = "validaNivel"
        Me.validaNivel.Size = New System.Drawing.Size(32, 23)
        Me.validaNivel.TabIndex = 295
        Me.validaNivel.Text = "**"
        Me.validaNivel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNivel.Visible = False
        '
        'legendaEstado
        '
        Me.legendaEstado.BackColor = System.Drawing.Color.White
        Me.legendaEstado.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaEstado.Location = New System.Drawing.Point(160, 175)
        Me.legendaEstado.Name = "legendaEstado"
        Me.legendaEstado.Size = New System.Drawing.Size(120, 24)
        Me.legendaEstado.TabIndex = 227
        Me.legendaEstado.Text = "----"
        Me.legendaEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaEstado.Visible = False
        '
        'F02Candidatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(802, 383)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape1)
        Me.Controls.Add(Me.rodape2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "F02Candidatos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de Candidatos"
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaInfoBase.ResumeLayout(False)
        Me.painelInfoGeral.ResumeLayout(False)
        Me.painelInfoGeral.PerformLayout()
        Me.paginaInfoContacto.ResumeLayout(False)
        Me.painelInfo2.ResumeLayout(False)
        Me.painelInfo2.PerformLayout()
        Me.paginaInfoProfissional.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
