Partial Class Frm02Funcionario
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm02Funcionario))
        Me.ContentorGeral = New System.Windows.Forms.Panel()
        Me.ContentorPrincipal = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaInfoBase = New System.Windows.Forms.TabPage()
        Me.painelInfoGeral = New System.Windows.Forms.Panel()
        Me.textoMae = New System.Windows.Forms.TextBox()
        Me.textoNome = New System.Windows.Forms.TextBox()
        Me.textoPai = New System.Windows.Forms.TextBox()
        Me.textoBi = New System.Windows.Forms.TextBox()
        Me.textoLocalBi = New System.Windows.Forms.TextBox()
        Me.validaBI = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.validaLocalEmissao = New System.Windows.Forms.Label()
        Me.validaDataEmissao = New System.Windows.Forms.Label()
        Me.textoDataBi = New System.Windows.Forms.DateTimePicker()
        Me.legendaControlaIdade = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.validaGenero = New System.Windows.Forms.Label()
        Me.validaEstadoCivil = New System.Windows.Forms.Label()
        Me.validaDatanascimento = New System.Windows.Forms.Label()
        Me.textoDatanascimento = New System.Windows.Forms.DateTimePicker()
        Me.comboEstadoCivil = New System.Windows.Forms.ComboBox()
        Me.comboGenero = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.validaNomeMae = New System.Windows.Forms.Label()
        Me.validaNomePai = New System.Windows.Forms.Label()
        Me.validaNome = New System.Windows.Forms.Label()
        Me.legendaNomeDoFuncionario = New System.Windows.Forms.Label()
        Me.paginaInfoContacto = New System.Windows.Forms.TabPage()
        Me.painelInfo2 = New System.Windows.Forms.Panel()
        Me.textoNaturalidade = New System.Windows.Forms.TextBox()
        Me.textoMorada = New System.Windows.Forms.TextBox()
        Me.textoTelefone = New System.Windows.Forms.TextBox()
        Me.textoEmail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.comboMunicipios = New System.Windows.Forms.ComboBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.comboPais = New System.Windows.Forms.ComboBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.comboProvincia = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.validaEmail = New System.Windows.Forms.Label()
        Me.validaTelefone = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.validaProvincia = New System.Windows.Forms.Label()
        Me.validaMunicipio = New System.Windows.Forms.Label()
        Me.validaNacionalidade = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.validaNaturalidade = New System.Windows.Forms.Label()
        Me.validaMorada = New System.Windows.Forms.Label()
        Me.paginaInfoProfissional = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.botaoAddAreaDeFormacao = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.comboEstadoSalarial = New System.Windows.Forms.ComboBox()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFuncaoNaoExiste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeBiBom = New System.Windows.Forms.ToolStripStatusLabel()
        Me.botaoAddFuncao = New System.Windows.Forms.Button()
        Me.botaoAddCategoria = New System.Windows.Forms.Button()
        Me.validafuncao = New System.Windows.Forms.Label()
        Me.validaCategoria = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboFuncao = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboCategorias = New System.Windows.Forms.ComboBox()
        Me.validaNivelAcademico = New System.Windows.Forms.Label()
        Me.comboNivelAcademico = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.validaAreaFormacao = New System.Windows.Forms.Label()
        Me.comboAreaFormacao = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.paginaInfoBancaria = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.textoIbam = New System.Windows.Forms.MaskedTextBox()
        Me.botaoGerirBancos = New System.Windows.Forms.Button()
        Me.textoConta = New System.Windows.Forms.TextBox()
        Me.selectorNaoPossuiContaBancaria = New System.Windows.Forms.CheckBox()
        Me.legendaIbam = New System.Windows.Forms.Label()
        Me.ValidaIbam = New System.Windows.Forms.Label()
        Me.legendaConta = New System.Windows.Forms.Label()
        Me.ValidaConta = New System.Windows.Forms.Label()
        Me.ValidaBanco = New System.Windows.Forms.Label()
        Me.legendaBanco = New System.Windows.Forms.Label()
        Me.comboBanco = New System.Windows.Forms.ComboBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.contentorBaixo = New System.Windows.Forms.Panel()
        Me.legendaValidaIdade = New System.Windows.Forms.Label()
        Me.mostrador = New System.Windows.Forms.Label()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoDoBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaTotalVazio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMinimaRH = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMaximaRH = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMinima = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMaxima = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTempoDeServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTempoMinimo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeTempo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpçõesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoSubssidio = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoPlano = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoDeslocacao = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoFaltas = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoHorasExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoHelp = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.ContentorDireito = New System.Windows.Forms.Panel()
        Me.rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMinimaCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdadeMaximaCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaminhoDaFoto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoSalario = New System.Windows.Forms.Label()
        Me.painelFoto = New System.Windows.Forms.Panel()
        Me.validaFoto = New System.Windows.Forms.Label()
        Me.botaoBuscaFoto = New System.Windows.Forms.LinkLabel()
        Me.FotoFuncionario = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContentorGeral.SuspendLayout()
        Me.ContentorPrincipal.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaInfoBase.SuspendLayout()
        Me.painelInfoGeral.SuspendLayout()
        Me.paginaInfoContacto.SuspendLayout()
        Me.painelInfo2.SuspendLayout()
        Me.paginaInfoProfissional.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.paginaInfoBancaria.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.contentorBaixo.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.contentorTopo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContentorDireito.SuspendLayout()
        Me.rodape5.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.painelFoto.SuspendLayout()
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContentorGeral
        '
        Me.ContentorGeral.Controls.Add(Me.ContentorPrincipal)
        Me.ContentorGeral.Controls.Add(Me.ContentorDireito)
        Me.ContentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.ContentorGeral.Name = "ContentorGeral"
        Me.ContentorGeral.Size = New System.Drawing.Size(781, 396)
        Me.ContentorGeral.TabIndex = 0
        '
        'ContentorPrincipal
        '
        Me.ContentorPrincipal.Controls.Add(Me.contentorCentral)
        Me.ContentorPrincipal.Controls.Add(Me.contentorBaixo)
        Me.ContentorPrincipal.Controls.Add(Me.contentorTopo)
        Me.ContentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.ContentorPrincipal.Name = "ContentorPrincipal"
        Me.ContentorPrincipal.Size = New System.Drawing.Size(630, 396)
        Me.ContentorPrincipal.TabIndex = 2
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.TabControl1)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 51)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(630, 316)
        Me.contentorCentral.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.paginaInfoBase)
        Me.TabControl1.Controls.Add(Me.paginaInfoContacto)
        Me.TabControl1.Controls.Add(Me.paginaInfoProfissional)
        Me.TabControl1.Controls.Add(Me.paginaInfoBancaria)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 4)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(630, 316)
        Me.TabControl1.TabIndex = 0
        '
        'paginaInfoBase
        '
        Me.paginaInfoBase.Controls.Add(Me.painelInfoGeral)
        Me.paginaInfoBase.ImageIndex = 2
        Me.paginaInfoBase.Location = New System.Drawing.Point(4, 32)
        Me.paginaInfoBase.Name = "paginaInfoBase"
        Me.paginaInfoBase.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaInfoBase.Size = New System.Drawing.Size(622, 280)
        Me.paginaInfoBase.TabIndex = 0
        Me.paginaInfoBase.Text = "DADOS PESSOAIS"
        Me.paginaInfoBase.UseVisualStyleBackColor = True
        '
        'painelInfoGeral
        '
        Me.painelInfoGeral.BackColor = System.Drawing.Color.White
        Me.painelInfoGeral.Controls.Add(Me.textoMae)
        Me.painelInfoGeral.Controls.Add(Me.textoNome)
        Me.painelInfoGeral.Controls.Add(Me.textoPai)
        Me.painelInfoGeral.Controls.Add(Me.textoBi)
        Me.painelInfoGeral.Controls.Add(Me.textoLocalBi)
        Me.painelInfoGeral.Controls.Add(Me.validaBI)
        Me.painelInfoGeral.Controls.Add(Me.Label4)
        Me.painelInfoGeral.Controls.Add(Me.Label3)
        Me.painelInfoGeral.Controls.Add(Me.Label17)
        Me.painelInfoGeral.Controls.Add(Me.validaLocalEmissao)
        Me.painelInfoGeral.Controls.Add(Me.validaDataEmissao)
        Me.painelInfoGeral.Controls.Add(Me.textoDataBi)
        Me.painelInfoGeral.Controls.Add(Me.legendaControlaIdade)
        Me.painelInfoGeral.Controls.Add(Me.Label11)
        Me.painelInfoGeral.Controls.Add(Me.Label18)
        Me.painelInfoGeral.Controls.Add(Me.Label15)
        Me.painelInfoGeral.Controls.Add(Me.validaGenero)
        Me.painelInfoGeral.Controls.Add(Me.validaEstadoCivil)
        Me.painelInfoGeral.Controls.Add(Me.validaDatanascimento)
        Me.painelInfoGeral.Controls.Add(Me.textoDatanascimento)
        Me.painelInfoGeral.Controls.Add(Me.comboEstadoCivil)
        Me.painelInfoGeral.Controls.Add(Me.comboGenero)
        Me.painelInfoGeral.Controls.Add(Me.Label2)
        Me.painelInfoGeral.Controls.Add(Me.Label5)
        Me.painelInfoGeral.Controls.Add(Me.validaNomeMae)
        Me.painelInfoGeral.Controls.Add(Me.validaNomePai)
        Me.painelInfoGeral.Controls.Add(Me.validaNome)
        Me.painelInfoGeral.Controls.Add(Me.legendaNomeDoFuncionario)
        Me.painelInfoGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelInfoGeral.Location = New System.Drawing.Point(3, 3)
        Me.painelInfoGeral.Name = "painelInfoGeral"
        Me.painelInfoGeral.Size = New System.Drawing.Size(616, 274)
        Me.painelInfoGeral.TabIndex = 1
        '
        'textoMae
        '
        Me.textoMae.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMae.Location = New System.Drawing.Point(164, 65)
        Me.textoMae.Name = "textoMae"
        Me.textoMae.Size = New System.Drawing.Size(369, 23)
        Me.textoMae.TabIndex = 2
        '
        'textoNome
        '
        Me.textoNome.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNome.Location = New System.Drawing.Point(164, 9)
        Me.textoNome.Name = "textoNome"
        Me.textoNome.Size = New System.Drawing.Size(369, 23)
        Me.textoNome.TabIndex = 0
        '
        'textoPai
        '
        Me.textoPai.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPai.Location = New System.Drawing.Point(164, 37)
        Me.textoPai.Name = "textoPai"
        Me.textoPai.Size = New System.Drawing.Size(369, 23)
        Me.textoPai.TabIndex = 1
        '
        'textoBi
        '
        Me.textoBi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoBi.Location = New System.Drawing.Point(164, 184)
        Me.textoBi.Name = "textoBi"
        Me.textoBi.Size = New System.Drawing.Size(193, 23)
        Me.textoBi.TabIndex = 6
        '
        'textoLocalBi
        '
        Me.textoLocalBi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLocalBi.Location = New System.Drawing.Point(164, 241)
        Me.textoLocalBi.Name = "textoLocalBi"
        Me.textoLocalBi.Size = New System.Drawing.Size(368, 23)
        Me.textoLocalBi.TabIndex = 8
        '
        'validaBI
        '
        Me.validaBI.BackColor = System.Drawing.Color.Transparent
        Me.validaBI.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaBI.ForeColor = System.Drawing.Color.Red
        Me.validaBI.Location = New System.Drawing.Point(363, 184)
        Me.validaBI.Name = "validaBI"
        Me.validaBI.Size = New System.Drawing.Size(32, 23)
        Me.validaBI.TabIndex = 224
        Me.validaBI.Text = "**"
        Me.validaBI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaBI.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 241)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 23)
        Me.Label4.TabIndex = 223
        Me.Label4.Text = "Local de emissão:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 23)
        Me.Label3.TabIndex = 222
        Me.Label3.Text = "Data de emissão:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(10, 183)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(147, 24)
        Me.Label17.TabIndex = 221
        Me.Label17.Text = "Nº do B. I:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaLocalEmissao
        '
        Me.validaLocalEmissao.BackColor = System.Drawing.Color.Transparent
        Me.validaLocalEmissao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaLocalEmissao.ForeColor = System.Drawing.Color.Red
        Me.validaLocalEmissao.Location = New System.Drawing.Point(539, 241)
        Me.validaLocalEmissao.Name = "validaLocalEmissao"
        Me.validaLocalEmissao.Size = New System.Drawing.Size(32, 23)
        Me.validaLocalEmissao.TabIndex = 220
        Me.validaLocalEmissao.Text = "**"
        Me.validaLocalEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaLocalEmissao.Visible = False
        '
        'validaDataEmissao
        '
        Me.validaDataEmissao.BackColor = System.Drawing.Color.Transparent
        Me.validaDataEmissao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaDataEmissao.ForeColor = System.Drawing.Color.Red
        Me.validaDataEmissao.Location = New System.Drawing.Point(539, 213)
        Me.validaDataEmissao.Name = "validaDataEmissao"
        Me.validaDataEmissao.Size = New System.Drawing.Size(32, 23)
        Me.validaDataEmissao.TabIndex = 219
        Me.validaDataEmissao.Text = "**"
        Me.validaDataEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaDataEmissao.Visible = False
        '
        'textoDataBi
        '
        Me.textoDataBi.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataBi.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataBi.Location = New System.Drawing.Point(164, 212)
        Me.textoDataBi.Name = "textoDataBi"
        Me.textoDataBi.Size = New System.Drawing.Size(367, 23)
        Me.textoDataBi.TabIndex = 7
        '
        'legendaControlaIdade
        '
        Me.legendaControlaIdade.BackColor = System.Drawing.Color.White
        Me.legendaControlaIdade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaControlaIdade.Location = New System.Drawing.Point(401, 151)
        Me.legendaControlaIdade.Name = "legendaControlaIdade"
        Me.legendaControlaIdade.Size = New System.Drawing.Size(136, 28)
        Me.legendaControlaIdade.TabIndex = 215
        Me.legendaControlaIdade.Text = "Idade"
        Me.legendaControlaIdade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 150)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(147, 28)
        Me.Label11.TabIndex = 214
        Me.Label11.Text = "Data de nasc:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(10, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(147, 25)
        Me.Label18.TabIndex = 213
        Me.Label18.Text = "Estado civil:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(147, 23)
        Me.Label15.TabIndex = 212
        Me.Label15.Text = "Gênero:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaGenero
        '
        Me.validaGenero.BackColor = System.Drawing.Color.Transparent
        Me.validaGenero.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGenero.ForeColor = System.Drawing.Color.Red
        Me.validaGenero.Location = New System.Drawing.Point(539, 93)
        Me.validaGenero.Name = "validaGenero"
        Me.validaGenero.Size = New System.Drawing.Size(32, 25)
        Me.validaGenero.TabIndex = 211
        Me.validaGenero.Text = "**"
        Me.validaGenero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaGenero.Visible = False
        '
        'validaEstadoCivil
        '
        Me.validaEstadoCivil.BackColor = System.Drawing.Color.Transparent
        Me.validaEstadoCivil.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaEstadoCivil.ForeColor = System.Drawing.Color.Red
        Me.validaEstadoCivil.Location = New System.Drawing.Point(539, 122)
        Me.validaEstadoCivil.Name = "validaEstadoCivil"
        Me.validaEstadoCivil.Size = New System.Drawing.Size(32, 25)
        Me.validaEstadoCivil.TabIndex = 210
        Me.validaEstadoCivil.Text = "**"
        Me.validaEstadoCivil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaEstadoCivil.Visible = False
        '
        'validaDatanascimento
        '
        Me.validaDatanascimento.BackColor = System.Drawing.Color.Transparent
        Me.validaDatanascimento.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaDatanascimento.ForeColor = System.Drawing.Color.Red
        Me.validaDatanascimento.Location = New System.Drawing.Point(363, 151)
        Me.validaDatanascimento.Name = "validaDatanascimento"
        Me.validaDatanascimento.Size = New System.Drawing.Size(32, 27)
        Me.validaDatanascimento.TabIndex = 209
        Me.validaDatanascimento.Text = "**"
        Me.validaDatanascimento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaDatanascimento.Visible = False
        '
        'textoDatanascimento
        '
        Me.textoDatanascimento.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDatanascimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDatanascimento.Location = New System.Drawing.Point(164, 151)
        Me.textoDatanascimento.Name = "textoDatanascimento"
        Me.textoDatanascimento.Size = New System.Drawing.Size(193, 27)
        Me.textoDatanascimento.TabIndex = 5
        '
        'comboEstadoCivil
        '
        Me.comboEstadoCivil.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboEstadoCivil.FormattingEnabled = True
        Me.comboEstadoCivil.Items.AddRange(New Object() {"Solteiro", "Casado"})
        Me.comboEstadoCivil.Location = New System.Drawing.Point(164, 122)
        Me.comboEstadoCivil.Name = "comboEstadoCivil"
        Me.comboEstadoCivil.Size = New System.Drawing.Size(369, 25)
        Me.comboEstadoCivil.TabIndex = 4
        '
        'comboGenero
        '
        Me.comboGenero.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboGenero.FormattingEnabled = True
        Me.comboGenero.Items.AddRange(New Object() {"M", "F"})
        Me.comboGenero.Location = New System.Drawing.Point(164, 93)
        Me.comboGenero.Name = "comboGenero"
        Me.comboGenero.Size = New System.Drawing.Size(368, 25)
        Me.comboGenero.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 23)
        Me.Label2.TabIndex = 171
        Me.Label2.Text = "Nome da Mãe:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 23)
        Me.Label5.TabIndex = 170
        Me.Label5.Text = "Nome do pai:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaNomeMae
        '
        Me.validaNomeMae.BackColor = System.Drawing.Color.Transparent
        Me.validaNomeMae.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNomeMae.ForeColor = System.Drawing.Color.Red
        Me.validaNomeMae.Location = New System.Drawing.Point(539, 65)
        Me.validaNomeMae.Name = "validaNomeMae"
        Me.validaNomeMae.Size = New System.Drawing.Size(32, 23)
        Me.validaNomeMae.TabIndex = 169
        Me.validaNomeMae.Text = "**"
        Me.validaNomeMae.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNomeMae.Visible = False
        '
        'validaNomePai
        '
        Me.validaNomePai.BackColor = System.Drawing.Color.Transparent
        Me.validaNomePai.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNomePai.ForeColor = System.Drawing.Color.Red
        Me.validaNomePai.Location = New System.Drawing.Point(539, 37)
        Me.validaNomePai.Name = "validaNomePai"
        Me.validaNomePai.Size = New System.Drawing.Size(32, 23)
        Me.validaNomePai.TabIndex = 168
        Me.validaNomePai.Text = "**"
        Me.validaNomePai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNomePai.Visible = False
        '
        'validaNome
        '
        Me.validaNome.BackColor = System.Drawing.Color.Transparent
        Me.validaNome.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNome.ForeColor = System.Drawing.Color.Red
        Me.validaNome.Location = New System.Drawing.Point(539, 9)
        Me.validaNome.Name = "validaNome"
        Me.validaNome.Size = New System.Drawing.Size(32, 23)
        Me.validaNome.TabIndex = 167
        Me.validaNome.Text = "**"
        Me.validaNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNome.Visible = False
        '
        'legendaNomeDoFuncionario
        '
        Me.legendaNomeDoFuncionario.BackColor = System.Drawing.Color.Transparent
        Me.legendaNomeDoFuncionario.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeDoFuncionario.Location = New System.Drawing.Point(10, 7)
        Me.legendaNomeDoFuncionario.Name = "legendaNomeDoFuncionario"
        Me.legendaNomeDoFuncionario.Size = New System.Drawing.Size(148, 25)
        Me.legendaNomeDoFuncionario.TabIndex = 166
        Me.legendaNomeDoFuncionario.Text = "Nome completo:"
        Me.legendaNomeDoFuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaInfoContacto
        '
        Me.paginaInfoContacto.Controls.Add(Me.painelInfo2)
        Me.paginaInfoContacto.ImageIndex = 0
        Me.paginaInfoContacto.Location = New System.Drawing.Point(4, 32)
        Me.paginaInfoContacto.Name = "paginaInfoContacto"
        Me.paginaInfoContacto.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaInfoContacto.Size = New System.Drawing.Size(622, 280)
        Me.paginaInfoContacto.TabIndex = 1
        Me.paginaInfoContacto.Text = "ENDEREÇO/CONTACTO"
        Me.paginaInfoContacto.UseVisualStyleBackColor = True
        '
        'painelInfo2
        '
        Me.painelInfo2.BackColor = System.Drawing.Color.White
        Me.painelInfo2.Controls.Add(Me.textoNaturalidade)
        Me.painelInfo2.Controls.Add(Me.textoMorada)
        Me.painelInfo2.Controls.Add(Me.textoTelefone)
        Me.painelInfo2.Controls.Add(Me.textoEmail)
        Me.painelInfo2.Controls.Add(Me.Label9)
        Me.painelInfo2.Controls.Add(Me.LinkLabel3)
        Me.painelInfo2.Controls.Add(Me.comboMunicipios)
        Me.painelInfo2.Controls.Add(Me.LinkLabel2)
        Me.painelInfo2.Controls.Add(Me.comboPais)
        Me.painelInfo2.Controls.Add(Me.LinkLabel1)
        Me.painelInfo2.Controls.Add(Me.comboProvincia)
        Me.painelInfo2.Controls.Add(Me.Label8)
        Me.painelInfo2.Controls.Add(Me.Label23)
        Me.painelInfo2.Controls.Add(Me.validaEmail)
        Me.painelInfo2.Controls.Add(Me.validaTelefone)
        Me.painelInfo2.Controls.Add(Me.Label20)
        Me.painelInfo2.Controls.Add(Me.Label10)
        Me.painelInfo2.Controls.Add(Me.validaProvincia)
        Me.painelInfo2.Controls.Add(Me.validaMunicipio)
        Me.painelInfo2.Controls.Add(Me.validaNacionalidade)
        Me.painelInfo2.Controls.Add(Me.Label19)
        Me.painelInfo2.Controls.Add(Me.Label6)
        Me.painelInfo2.Controls.Add(Me.validaNaturalidade)
        Me.painelInfo2.Controls.Add(Me.validaMorada)
        Me.painelInfo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelInfo2.Location = New System.Drawing.Point(3, 3)
        Me.painelInfo2.Name = "painelInfo2"
        Me.painelInfo2.Size = New System.Drawing.Size(616, 274)
        Me.painelInfo2.TabIndex = 2
        '
        'textoNaturalidade
        '
        Me.textoNaturalidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNaturalidade.Location = New System.Drawing.Point(129, 43)
        Me.textoNaturalidade.Name = "textoNaturalidade"
        Me.textoNaturalidade.Size = New System.Drawing.Size(370, 23)
        Me.textoNaturalidade.TabIndex = 10
        '
        'textoMorada
        '
        Me.textoMorada.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMorada.Location = New System.Drawing.Point(129, 143)
        Me.textoMorada.Name = "textoMorada"
        Me.textoMorada.Size = New System.Drawing.Size(370, 23)
        Me.textoMorada.TabIndex = 13
        '
        'textoTelefone
        '
        Me.textoTelefone.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone.Location = New System.Drawing.Point(129, 174)
        Me.textoTelefone.Name = "textoTelefone"
        Me.textoTelefone.Size = New System.Drawing.Size(370, 23)
        Me.textoTelefone.TabIndex = 14
        '
        'textoEmail
        '
        Me.textoEmail.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEmail.Location = New System.Drawing.Point(129, 202)
        Me.textoEmail.Name = "textoEmail"
        Me.textoEmail.Size = New System.Drawing.Size(370, 23)
        Me.textoEmail.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 24)
        Me.Label9.TabIndex = 312
        Me.Label9.Text = "Nacion/País:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(545, 114)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(32, 15)
        Me.LinkLabel3.TabIndex = 311
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Gerir"
        '
        'comboMunicipios
        '
        Me.comboMunicipios.BackColor = System.Drawing.SystemColors.Info
        Me.comboMunicipios.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMunicipios.FormattingEnabled = True
        Me.comboMunicipios.Location = New System.Drawing.Point(130, 108)
        Me.comboMunicipios.Name = "comboMunicipios"
        Me.comboMunicipios.Size = New System.Drawing.Size(369, 25)
        Me.comboMunicipios.TabIndex = 12
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(545, 80)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(32, 15)
        Me.LinkLabel2.TabIndex = 310
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Gerir"
        '
        'comboPais
        '
        Me.comboPais.BackColor = System.Drawing.SystemColors.Info
        Me.comboPais.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPais.FormattingEnabled = True
        Me.comboPais.Location = New System.Drawing.Point(130, 14)
        Me.comboPais.Name = "comboPais"
        Me.comboPais.Size = New System.Drawing.Size(369, 25)
        Me.comboPais.TabIndex = 9
        Me.comboPais.Text = "Angola"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(545, 18)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(32, 15)
        Me.LinkLabel1.TabIndex = 305
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Gerir"
        '
        'comboProvincia
        '
        Me.comboProvincia.BackColor = System.Drawing.SystemColors.Info
        Me.comboProvincia.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProvincia.FormattingEnabled = True
        Me.comboProvincia.Location = New System.Drawing.Point(130, 76)
        Me.comboProvincia.Name = "comboProvincia"
        Me.comboProvincia.Size = New System.Drawing.Size(369, 25)
        Me.comboProvincia.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 23)
        Me.Label8.TabIndex = 224
        Me.Label8.Text = "Email:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 174)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 23)
        Me.Label23.TabIndex = 223
        Me.Label23.Text = "Telefone:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaEmail
        '
        Me.validaEmail.BackColor = System.Drawing.Color.Transparent
        Me.validaEmail.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaEmail.ForeColor = System.Drawing.Color.Green
        Me.validaEmail.Location = New System.Drawing.Point(507, 202)
        Me.validaEmail.Name = "validaEmail"
        Me.validaEmail.Size = New System.Drawing.Size(32, 23)
        Me.validaEmail.TabIndex = 222
        Me.validaEmail.Text = "**"
        Me.validaEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaEmail.Visible = False
        '
        'validaTelefone
        '
        Me.validaTelefone.BackColor = System.Drawing.Color.Transparent
        Me.validaTelefone.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaTelefone.ForeColor = System.Drawing.Color.Green
        Me.validaTelefone.Location = New System.Drawing.Point(507, 174)
        Me.validaTelefone.Name = "validaTelefone"
        Me.validaTelefone.Size = New System.Drawing.Size(32, 23)
        Me.validaTelefone.TabIndex = 221
        Me.validaTelefone.Text = "**"
        Me.validaTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaTelefone.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 25)
        Me.Label20.TabIndex = 218
        Me.Label20.Text = "Província:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 25)
        Me.Label10.TabIndex = 217
        Me.Label10.Text = "Município:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaProvincia
        '
        Me.validaProvincia.BackColor = System.Drawing.Color.Transparent
        Me.validaProvincia.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaProvincia.ForeColor = System.Drawing.Color.Red
        Me.validaProvincia.Location = New System.Drawing.Point(507, 76)
        Me.validaProvincia.Name = "validaProvincia"
        Me.validaProvincia.Size = New System.Drawing.Size(32, 24)
        Me.validaProvincia.TabIndex = 216
        Me.validaProvincia.Text = "**"
        Me.validaProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaProvincia.Visible = False
        '
        'validaMunicipio
        '
        Me.validaMunicipio.BackColor = System.Drawing.Color.Transparent
        Me.validaMunicipio.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMunicipio.ForeColor = System.Drawing.Color.Red
        Me.validaMunicipio.Location = New System.Drawing.Point(507, 108)
        Me.validaMunicipio.Name = "validaMunicipio"
        Me.validaMunicipio.Size = New System.Drawing.Size(32, 25)
        Me.validaMunicipio.TabIndex = 215
        Me.validaMunicipio.Text = "**"
        Me.validaMunicipio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaMunicipio.Visible = False
        '
        'validaNacionalidade
        '
        Me.validaNacionalidade.BackColor = System.Drawing.Color.Transparent
        Me.validaNacionalidade.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNacionalidade.ForeColor = System.Drawing.Color.Green
        Me.validaNacionalidade.Location = New System.Drawing.Point(507, 14)
        Me.validaNacionalidade.Name = "validaNacionalidade"
        Me.validaNacionalidade.Size = New System.Drawing.Size(32, 25)
        Me.validaNacionalidade.TabIndex = 211
        Me.validaNacionalidade.Text = "**"
        Me.validaNacionalidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNacionalidade.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 142)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 24)
        Me.Label19.TabIndex = 210
        Me.Label19.Text = "Morada:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 24)
        Me.Label6.TabIndex = 209
        Me.Label6.Text = "Naturalidade:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaNaturalidade
        '
        Me.validaNaturalidade.BackColor = System.Drawing.Color.Transparent
        Me.validaNaturalidade.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNaturalidade.ForeColor = System.Drawing.Color.Red
        Me.validaNaturalidade.Location = New System.Drawing.Point(507, 43)
        Me.validaNaturalidade.Name = "validaNaturalidade"
        Me.validaNaturalidade.Size = New System.Drawing.Size(32, 23)
        Me.validaNaturalidade.TabIndex = 207
        Me.validaNaturalidade.Text = "**"
        Me.validaNaturalidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNaturalidade.Visible = False
        '
        'validaMorada
        '
        Me.validaMorada.BackColor = System.Drawing.Color.Transparent
        Me.validaMorada.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaMorada.ForeColor = System.Drawing.Color.Blue
        Me.validaMorada.Location = New System.Drawing.Point(507, 142)
        Me.validaMorada.Name = "validaMorada"
        Me.validaMorada.Size = New System.Drawing.Size(32, 24)
        Me.validaMorada.TabIndex = 208
        Me.validaMorada.Text = "**"
        Me.validaMorada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaMorada.Visible = False
        '
        'paginaInfoProfissional
        '
        Me.paginaInfoProfissional.Controls.Add(Me.Panel1)
        Me.paginaInfoProfissional.ImageIndex = 1
        Me.paginaInfoProfissional.Location = New System.Drawing.Point(4, 32)
        Me.paginaInfoProfissional.Name = "paginaInfoProfissional"
        Me.paginaInfoProfissional.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaInfoProfissional.Size = New System.Drawing.Size(622, 280)
        Me.paginaInfoProfissional.TabIndex = 2
        Me.paginaInfoProfissional.Text = "ACADÊMICOS/PROFISSIONAL"
        Me.paginaInfoProfissional.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.botaoAddAreaDeFormacao)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.comboEstadoSalarial)
        Me.Panel1.Controls.Add(Me.rodape4)
        Me.Panel1.Controls.Add(Me.botaoAddFuncao)
        Me.Panel1.Controls.Add(Me.botaoAddCategoria)
        Me.Panel1.Controls.Add(Me.validafuncao)
        Me.Panel1.Controls.Add(Me.validaCategoria)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.ComboFuncao)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.ComboCategorias)
        Me.Panel1.Controls.Add(Me.validaNivelAcademico)
        Me.Panel1.Controls.Add(Me.comboNivelAcademico)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.validaAreaFormacao)
        Me.Panel1.Controls.Add(Me.comboAreaFormacao)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 274)
        Me.Panel1.TabIndex = 3
        '
        'botaoAddAreaDeFormacao
        '
        Me.botaoAddAreaDeFormacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddAreaDeFormacao.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddAreaDeFormacao.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddAreaDeFormacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddAreaDeFormacao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddAreaDeFormacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddAreaDeFormacao.Image = CType(resources.GetObject("botaoAddAreaDeFormacao.Image"), System.Drawing.Image)
        Me.botaoAddAreaDeFormacao.Location = New System.Drawing.Point(482, 46)
        Me.botaoAddAreaDeFormacao.Name = "botaoAddAreaDeFormacao"
        Me.botaoAddAreaDeFormacao.Size = New System.Drawing.Size(34, 25)
        Me.botaoAddAreaDeFormacao.TabIndex = 219
        Me.botaoAddAreaDeFormacao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddAreaDeFormacao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddAreaDeFormacao.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 146)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(139, 25)
        Me.Label21.TabIndex = 218
        Me.Label21.Text = "Estado salarial:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboEstadoSalarial
        '
        Me.comboEstadoSalarial.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.comboEstadoSalarial.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboEstadoSalarial.FormattingEnabled = True
        Me.comboEstadoSalarial.Items.AddRange(New Object() {"Regular", "Cancelado"})
        Me.comboEstadoSalarial.Location = New System.Drawing.Point(157, 146)
        Me.comboEstadoSalarial.Name = "comboEstadoSalarial"
        Me.comboEstadoSalarial.Size = New System.Drawing.Size(322, 25)
        Me.comboEstadoSalarial.TabIndex = 20
        '
        'rodape4
        '
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel15, Me.rodapeCodigoCategoriFuncionario, Me.ToolStripStatusLabel16, Me.rodapeCodigoFuncao, Me.ToolStripStatusLabel17, Me.rodapeFuncaoNaoExiste, Me.ToolStripStatusLabel18, Me.ToolStripStatusLabel19, Me.rodapeBiBom})
        Me.rodape4.Location = New System.Drawing.Point(0, 252)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(616, 22)
        Me.rodape4.TabIndex = 216
        Me.rodape4.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel15.Text = "Categoria:"
        '
        'rodapeCodigoCategoriFuncionario
        '
        Me.rodapeCodigoCategoriFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriFuncionario.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCategoriFuncionario.Name = "rodapeCodigoCategoriFuncionario"
        Me.rodapeCodigoCategoriFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel16.Text = "Função: "
        '
        'rodapeCodigoFuncao
        '
        Me.rodapeCodigoFuncao.Name = "rodapeCodigoFuncao"
        Me.rodapeCodigoFuncao.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoFuncao.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(140, 17)
        Me.ToolStripStatusLabel17.Text = "Função ainda não Existe: "
        '
        'rodapeFuncaoNaoExiste
        '
        Me.rodapeFuncaoNaoExiste.Name = "rodapeFuncaoNaoExiste"
        Me.rodapeFuncaoNaoExiste.Size = New System.Drawing.Size(29, 17)
        Me.rodapeFuncaoNaoExiste.Text = "True"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel18.Text = "Área: "
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel19.Text = "Bi bom:"
        '
        'rodapeBiBom
        '
        Me.rodapeBiBom.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeBiBom.ForeColor = System.Drawing.Color.Red
        Me.rodapeBiBom.Name = "rodapeBiBom"
        Me.rodapeBiBom.Size = New System.Drawing.Size(32, 17)
        Me.rodapeBiBom.Text = "True"
        '
        'botaoAddFuncao
        '
        Me.botaoAddFuncao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddFuncao.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddFuncao.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddFuncao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddFuncao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddFuncao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddFuncao.Image = CType(resources.GetObject("botaoAddFuncao.Image"), System.Drawing.Image)
        Me.botaoAddFuncao.Location = New System.Drawing.Point(483, 107)
        Me.botaoAddFuncao.Name = "botaoAddFuncao"
        Me.botaoAddFuncao.Size = New System.Drawing.Size(34, 29)
        Me.botaoAddFuncao.TabIndex = 215
        Me.botaoAddFuncao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddFuncao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddFuncao.UseVisualStyleBackColor = True
        '
        'botaoAddCategoria
        '
        Me.botaoAddCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddCategoria.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddCategoria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddCategoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddCategoria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddCategoria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddCategoria.Image = CType(resources.GetObject("botaoAddCategoria.Image"), System.Drawing.Image)
        Me.botaoAddCategoria.Location = New System.Drawing.Point(483, 74)
        Me.botaoAddCategoria.Name = "botaoAddCategoria"
        Me.botaoAddCategoria.Size = New System.Drawing.Size(34, 29)
        Me.botaoAddCategoria.TabIndex = 214
        Me.botaoAddCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddCategoria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddCategoria.UseVisualStyleBackColor = True
        '
        'validafuncao
        '
        Me.validafuncao.BackColor = System.Drawing.Color.Transparent
        Me.validafuncao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validafuncao.ForeColor = System.Drawing.Color.Red
        Me.validafuncao.Location = New System.Drawing.Point(523, 113)
        Me.validafuncao.Name = "validafuncao"
        Me.validafuncao.Size = New System.Drawing.Size(32, 24)
        Me.validafuncao.TabIndex = 213
        Me.validafuncao.Text = "**"
        Me.validafuncao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validafuncao.Visible = False
        '
        'validaCategoria
        '
        Me.validaCategoria.BackColor = System.Drawing.Color.Transparent
        Me.validaCategoria.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCategoria.ForeColor = System.Drawing.Color.Red
        Me.validaCategoria.Location = New System.Drawing.Point(523, 77)
        Me.validaCategoria.Name = "validaCategoria"
        Me.validaCategoria.Size = New System.Drawing.Size(32, 24)
        Me.validaCategoria.TabIndex = 212
        Me.validaCategoria.Text = "**"
        Me.validaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaCategoria.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 23)
        Me.Label7.TabIndex = 210
        Me.Label7.Text = "Cargo de chefia:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboFuncao
        '
        Me.ComboFuncao.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboFuncao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboFuncao.FormattingEnabled = True
        Me.ComboFuncao.Location = New System.Drawing.Point(155, 109)
        Me.ComboFuncao.Name = "ComboFuncao"
        Me.ComboFuncao.Size = New System.Drawing.Size(322, 25)
        Me.ComboFuncao.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(141, 24)
        Me.Label13.TabIndex = 211
        Me.Label13.Text = "Categoria:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboCategorias
        '
        Me.ComboCategorias.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboCategorias.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboCategorias.FormattingEnabled = True
        Me.ComboCategorias.Location = New System.Drawing.Point(155, 76)
        Me.ComboCategorias.Name = "ComboCategorias"
        Me.ComboCategorias.Size = New System.Drawing.Size(322, 25)
        Me.ComboCategorias.TabIndex = 18
        '
        'validaNivelAcademico
        '
        Me.validaNivelAcademico.BackColor = System.Drawing.Color.Transparent
        Me.validaNivelAcademico.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNivelAcademico.ForeColor = System.Drawing.Color.Green
        Me.validaNivelAcademico.Location = New System.Drawing.Point(484, 11)
        Me.validaNivelAcademico.Name = "validaNivelAcademico"
        Me.validaNivelAcademico.Size = New System.Drawing.Size(32, 24)
        Me.validaNivelAcademico.TabIndex = 192
        Me.validaNivelAcademico.Text = "**"
        Me.validaNivelAcademico.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaNivelAcademico.Visible = False
        '
        'comboNivelAcademico
        '
        Me.comboNivelAcademico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.comboNivelAcademico.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNivelAcademico.FormattingEnabled = True
        Me.comboNivelAcademico.Items.AddRange(New Object() {"Basico", "Ensino Médio", "Bacharel", "Licenciado", "Mestrado", "Pós graduado", "Doutor", "Nenhum"})
        Me.comboNivelAcademico.Location = New System.Drawing.Point(155, 11)
        Me.comboNivelAcademico.Name = "comboNivelAcademico"
        Me.comboNivelAcademico.Size = New System.Drawing.Size(324, 25)
        Me.comboNivelAcademico.TabIndex = 16
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(140, 25)
        Me.Label22.TabIndex = 191
        Me.Label22.Text = "Nível acad.:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaAreaFormacao
        '
        Me.validaAreaFormacao.BackColor = System.Drawing.Color.Transparent
        Me.validaAreaFormacao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaAreaFormacao.ForeColor = System.Drawing.Color.Green
        Me.validaAreaFormacao.Location = New System.Drawing.Point(523, 46)
        Me.validaAreaFormacao.Name = "validaAreaFormacao"
        Me.validaAreaFormacao.Size = New System.Drawing.Size(32, 25)
        Me.validaAreaFormacao.TabIndex = 189
        Me.validaAreaFormacao.Text = "**"
        Me.validaAreaFormacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaAreaFormacao.Visible = False
        '
        'comboAreaFormacao
        '
        Me.comboAreaFormacao.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.comboAreaFormacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAreaFormacao.FormattingEnabled = True
        Me.comboAreaFormacao.Items.AddRange(New Object() {"Ensino geral", "Informática", "Contabilidade e Gestão", "Economia", "Electricidade", "Nenhuma"})
        Me.comboAreaFormacao.Location = New System.Drawing.Point(155, 46)
        Me.comboAreaFormacao.Name = "comboAreaFormacao"
        Me.comboAreaFormacao.Size = New System.Drawing.Size(322, 25)
        Me.comboAreaFormacao.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(139, 24)
        Me.Label16.TabIndex = 188
        Me.Label16.Text = "Área de formação:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaInfoBancaria
        '
        Me.paginaInfoBancaria.Controls.Add(Me.Panel2)
        Me.paginaInfoBancaria.ImageIndex = 3
        Me.paginaInfoBancaria.Location = New System.Drawing.Point(4, 32)
        Me.paginaInfoBancaria.Name = "paginaInfoBancaria"
        Me.paginaInfoBancaria.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaInfoBancaria.Size = New System.Drawing.Size(622, 280)
        Me.paginaInfoBancaria.TabIndex = 3
        Me.paginaInfoBancaria.Text = "INF. BANCÁRIA"
        Me.paginaInfoBancaria.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.textoIbam)
        Me.Panel2.Controls.Add(Me.botaoGerirBancos)
        Me.Panel2.Controls.Add(Me.textoConta)
        Me.Panel2.Controls.Add(Me.selectorNaoPossuiContaBancaria)
        Me.Panel2.Controls.Add(Me.legendaIbam)
        Me.Panel2.Controls.Add(Me.ValidaIbam)
        Me.Panel2.Controls.Add(Me.legendaConta)
        Me.Panel2.Controls.Add(Me.ValidaConta)
        Me.Panel2.Controls.Add(Me.ValidaBanco)
        Me.Panel2.Controls.Add(Me.legendaBanco)
        Me.Panel2.Controls.Add(Me.comboBanco)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(616, 274)
        Me.Panel2.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(177, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 23)
        Me.Label12.TabIndex = 261
        Me.Label12.Text = "AO06-"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoIbam
        '
        Me.textoIbam.BackColor = System.Drawing.Color.White
        Me.textoIbam.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoIbam.Location = New System.Drawing.Point(244, 102)
        Me.textoIbam.Mask = "0000-0000-0000-0000-0000-0"
        Me.textoIbam.Name = "textoIbam"
        Me.textoIbam.Size = New System.Drawing.Size(222, 23)
        Me.textoIbam.TabIndex = 260
        '
        'botaoGerirBancos
        '
        Me.botaoGerirBancos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGerirBancos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoGerirBancos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoGerirBancos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGerirBancos.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGerirBancos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGerirBancos.Image = CType(resources.GetObject("botaoGerirBancos.Image"), System.Drawing.Image)
        Me.botaoGerirBancos.Location = New System.Drawing.Point(472, 37)
        Me.botaoGerirBancos.Name = "botaoGerirBancos"
        Me.botaoGerirBancos.Size = New System.Drawing.Size(34, 24)
        Me.botaoGerirBancos.TabIndex = 259
        Me.botaoGerirBancos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGerirBancos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGerirBancos.UseVisualStyleBackColor = True
        '
        'textoConta
        '
        Me.textoConta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoConta.Location = New System.Drawing.Point(177, 71)
        Me.textoConta.Name = "textoConta"
        Me.textoConta.Size = New System.Drawing.Size(289, 23)
        Me.textoConta.TabIndex = 23
        '
        'selectorNaoPossuiContaBancaria
        '
        Me.selectorNaoPossuiContaBancaria.AutoSize = True
        Me.selectorNaoPossuiContaBancaria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorNaoPossuiContaBancaria.Location = New System.Drawing.Point(8, 8)
        Me.selectorNaoPossuiContaBancaria.Name = "selectorNaoPossuiContaBancaria"
        Me.selectorNaoPossuiContaBancaria.Size = New System.Drawing.Size(204, 21)
        Me.selectorNaoPossuiContaBancaria.TabIndex = 21
        Me.selectorNaoPossuiContaBancaria.Text = "Não possui conta bancária"
        Me.selectorNaoPossuiContaBancaria.UseVisualStyleBackColor = True
        '
        'legendaIbam
        '
        Me.legendaIbam.BackColor = System.Drawing.Color.White
        Me.legendaIbam.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIbam.Location = New System.Drawing.Point(29, 102)
        Me.legendaIbam.Name = "legendaIbam"
        Me.legendaIbam.Size = New System.Drawing.Size(142, 23)
        Me.legendaIbam.TabIndex = 258
        Me.legendaIbam.Text = "IBAM:"
        Me.legendaIbam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ValidaIbam
        '
        Me.ValidaIbam.BackColor = System.Drawing.Color.Transparent
        Me.ValidaIbam.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidaIbam.ForeColor = System.Drawing.Color.Red
        Me.ValidaIbam.Location = New System.Drawing.Point(485, 102)
        Me.ValidaIbam.Name = "ValidaIbam"
        Me.ValidaIbam.Size = New System.Drawing.Size(32, 23)
        Me.ValidaIbam.TabIndex = 257
        Me.ValidaIbam.Text = "**"
        Me.ValidaIbam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidaIbam.Visible = False
        '
        'legendaConta
        '
        Me.legendaConta.BackColor = System.Drawing.Color.Transparent
        Me.legendaConta.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaConta.Location = New System.Drawing.Point(28, 71)
        Me.legendaConta.Name = "legendaConta"
        Me.legendaConta.Size = New System.Drawing.Size(143, 23)
        Me.legendaConta.TabIndex = 256
        Me.legendaConta.Text = "Conta bancária:"
        Me.legendaConta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ValidaConta
        '
        Me.ValidaConta.BackColor = System.Drawing.Color.Transparent
        Me.ValidaConta.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidaConta.ForeColor = System.Drawing.Color.Red
        Me.ValidaConta.Location = New System.Drawing.Point(485, 71)
        Me.ValidaConta.Name = "ValidaConta"
        Me.ValidaConta.Size = New System.Drawing.Size(32, 23)
        Me.ValidaConta.TabIndex = 255
        Me.ValidaConta.Text = "**"
        Me.ValidaConta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidaConta.Visible = False
        '
        'ValidaBanco
        '
        Me.ValidaBanco.BackColor = System.Drawing.Color.Transparent
        Me.ValidaBanco.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidaBanco.ForeColor = System.Drawing.Color.Red
        Me.ValidaBanco.Location = New System.Drawing.Point(511, 37)
        Me.ValidaBanco.Name = "ValidaBanco"
        Me.ValidaBanco.Size = New System.Drawing.Size(32, 24)
        Me.ValidaBanco.TabIndex = 254
        Me.ValidaBanco.Text = "**"
        Me.ValidaBanco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidaBanco.Visible = False
        '
        'legendaBanco
        '
        Me.legendaBanco.BackColor = System.Drawing.Color.Transparent
        Me.legendaBanco.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaBanco.Location = New System.Drawing.Point(28, 36)
        Me.legendaBanco.Name = "legendaBanco"
        Me.legendaBanco.Size = New System.Drawing.Size(143, 25)
        Me.legendaBanco.TabIndex = 253
        Me.legendaBanco.Text = "Nome do Banco:"
        Me.legendaBanco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboBanco
        '
        Me.comboBanco.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.comboBanco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboBanco.FormattingEnabled = True
        Me.comboBanco.Location = New System.Drawing.Point(177, 36)
        Me.comboBanco.Name = "comboBanco"
        Me.comboBanco.Size = New System.Drawing.Size(289, 25)
        Me.comboBanco.TabIndex = 22
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ContactoC24.png")
        Me.ImageList1.Images.SetKeyName(1, "GraduadoA24.png")
        Me.ImageList1.Images.SetKeyName(2, "FuncionarioB24.png")
        Me.ImageList1.Images.SetKeyName(3, "MulticaixaA24.png")
        '
        'contentorBaixo
        '
        Me.contentorBaixo.BackColor = System.Drawing.Color.White
        Me.contentorBaixo.Controls.Add(Me.legendaValidaIdade)
        Me.contentorBaixo.Controls.Add(Me.mostrador)
        Me.contentorBaixo.Controls.Add(Me.rodape1)
        Me.contentorBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorBaixo.Location = New System.Drawing.Point(0, 367)
        Me.contentorBaixo.Name = "contentorBaixo"
        Me.contentorBaixo.Size = New System.Drawing.Size(630, 29)
        Me.contentorBaixo.TabIndex = 2
        '
        'legendaValidaIdade
        '
        Me.legendaValidaIdade.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaIdade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaIdade.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaIdade.Location = New System.Drawing.Point(388, 5)
        Me.legendaValidaIdade.Name = "legendaValidaIdade"
        Me.legendaValidaIdade.Size = New System.Drawing.Size(222, 19)
        Me.legendaValidaIdade.TabIndex = 206
        Me.legendaValidaIdade.Text = "Vazio"
        Me.legendaValidaIdade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidaIdade.Visible = False
        '
        'mostrador
        '
        Me.mostrador.BackColor = System.Drawing.Color.Transparent
        Me.mostrador.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mostrador.ForeColor = System.Drawing.Color.Red
        Me.mostrador.Location = New System.Drawing.Point(3, 7)
        Me.mostrador.Name = "mostrador"
        Me.mostrador.Size = New System.Drawing.Size(389, 18)
        Me.mostrador.TabIndex = 205
        Me.mostrador.Text = "Vazio"
        Me.mostrador.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mostrador.Visible = False
        '
        'rodape1
        '
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeCodigoDoBanco, Me.ToolStripStatusLabel4, Me.legendaTotalVazio, Me.ToolStripStatusLabel14, Me.rodapeIdadeMinimaRH, Me.ToolStripStatusLabel12, Me.rodapeIdadeMaximaRH, Me.ToolStripStatusLabel5, Me.rodapeIdadeMinima, Me.ToolStripStatusLabel6, Me.rodapeIdade, Me.ToolStripStatusLabel8, Me.rodapeIdadeMaxima, Me.ToolStripStatusLabel10, Me.rodapeTempoDeServico, Me.ToolStripStatusLabel7, Me.rodapeTempoMinimo, Me.ToolStripStatusLabel9, Me.rodapeIdadeTempo})
        Me.rodape1.Location = New System.Drawing.Point(0, 7)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(630, 22)
        Me.rodape1.TabIndex = 200
        Me.rodape1.Text = "StatusStrip2"
        Me.rodape1.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel3.Text = "Id Banco:"
        '
        'rodapeCodigoDoBanco
        '
        Me.rodapeCodigoDoBanco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoDoBanco.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoDoBanco.Name = "rodapeCodigoDoBanco"
        Me.rodapeCodigoDoBanco.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoDoBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel4.Text = "Camp. Obrig: "
        '
        'legendaTotalVazio
        '
        Me.legendaTotalVazio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalVazio.ForeColor = System.Drawing.Color.Red
        Me.legendaTotalVazio.Name = "legendaTotalVazio"
        Me.legendaTotalVazio.Size = New System.Drawing.Size(14, 17)
        Me.legendaTotalVazio.Text = "0"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel14.Text = "Id_Mín RH: "
        '
        'rodapeIdadeMinimaRH
        '
        Me.rodapeIdadeMinimaRH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMinimaRH.Name = "rodapeIdadeMinimaRH"
        Me.rodapeIdadeMinimaRH.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdadeMinimaRH.Text = "Vazio"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel12.Text = " Id Máx:"
        '
        'rodapeIdadeMaximaRH
        '
        Me.rodapeIdadeMaximaRH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMaximaRH.Name = "rodapeIdadeMaximaRH"
        Me.rodapeIdadeMaximaRH.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdadeMaximaRH.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(92, 17)
        Me.ToolStripStatusLabel5.Text = "  Id_Min_Fução: "
        '
        'rodapeIdadeMinima
        '
        Me.rodapeIdadeMinima.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMinima.ForeColor = System.Drawing.Color.Red
        Me.rodapeIdadeMinima.Name = "rodapeIdadeMinima"
        Me.rodapeIdadeMinima.Size = New System.Drawing.Size(14, 17)
        Me.rodapeIdadeMinima.Text = "0"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel6.Text = "   Idade: "
        '
        'rodapeIdade
        '
        Me.rodapeIdade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdade.ForeColor = System.Drawing.Color.Green
        Me.rodapeIdade.Name = "rodapeIdade"
        Me.rodapeIdade.Size = New System.Drawing.Size(14, 17)
        Me.rodapeIdade.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(95, 17)
        Me.ToolStripStatusLabel8.Text = "Id_Max_Função: "
        '
        'rodapeIdadeMaxima
        '
        Me.rodapeIdadeMaxima.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMaxima.ForeColor = System.Drawing.Color.Blue
        Me.rodapeIdadeMaxima.Name = "rodapeIdadeMaxima"
        Me.rodapeIdadeMaxima.Size = New System.Drawing.Size(21, 15)
        Me.rodapeIdadeMaxima.Text = "70"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(63, 15)
        Me.ToolStripStatusLabel10.Text = "T. Servíço: "
        '
        'rodapeTempoDeServico
        '
        Me.rodapeTempoDeServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTempoDeServico.ForeColor = System.Drawing.Color.Red
        Me.rodapeTempoDeServico.Name = "rodapeTempoDeServico"
        Me.rodapeTempoDeServico.Size = New System.Drawing.Size(14, 15)
        Me.rodapeTempoDeServico.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(83, 15)
        Me.ToolStripStatusLabel7.Text = "T. Mín de serv:"
        '
        'rodapeTempoMinimo
        '
        Me.rodapeTempoMinimo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTempoMinimo.ForeColor = System.Drawing.Color.Green
        Me.rodapeTempoMinimo.Name = "rodapeTempoMinimo"
        Me.rodapeTempoMinimo.Size = New System.Drawing.Size(14, 15)
        Me.rodapeTempoMinimo.Text = "0"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(127, 15)
        Me.ToolStripStatusLabel9.Text = "Idade + Tempo certos: "
        '
        'rodapeIdadeTempo
        '
        Me.rodapeIdadeTempo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeTempo.Name = "rodapeIdadeTempo"
        Me.rodapeIdadeTempo.Size = New System.Drawing.Size(34, 15)
        Me.rodapeIdadeTempo.Text = "False"
        '
        'contentorTopo
        '
        Me.contentorTopo.BackColor = System.Drawing.Color.White
        Me.contentorTopo.Controls.Add(Me.GroupBox1)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(630, 51)
        Me.contentorTopo.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.botaoHelp)
        Me.GroupBox1.Controls.Add(Me.botaoEditar)
        Me.GroupBox1.Controls.Add(Me.botaoAdicionar)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(630, 51)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MenuStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(448, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(179, 32)
        Me.Panel3.TabIndex = 42
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpçõesToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(179, 32)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpçõesToolStripMenuItem1
        '
        Me.OpçõesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoSubssidio, Me.opcaoPlano, Me.opcaoDeslocacao, Me.opcaoFaltas, Me.opcaoHorasExtras})
        Me.OpçõesToolStripMenuItem1.Image = CType(resources.GetObject("OpçõesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OpçõesToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpçõesToolStripMenuItem1.Name = "OpçõesToolStripMenuItem1"
        Me.OpçõesToolStripMenuItem1.Size = New System.Drawing.Size(94, 28)
        Me.OpçõesToolStripMenuItem1.Text = "Opções"
        '
        'opcaoSubssidio
        '
        Me.opcaoSubssidio.Image = CType(resources.GetObject("opcaoSubssidio.Image"), System.Drawing.Image)
        Me.opcaoSubssidio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoSubssidio.Name = "opcaoSubssidio"
        Me.opcaoSubssidio.Size = New System.Drawing.Size(223, 30)
        Me.opcaoSubssidio.Text = "Subsídios"
        '
        'opcaoPlano
        '
        Me.opcaoPlano.Image = CType(resources.GetObject("opcaoPlano.Image"), System.Drawing.Image)
        Me.opcaoPlano.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoPlano.Name = "opcaoPlano"
        Me.opcaoPlano.Size = New System.Drawing.Size(223, 30)
        Me.opcaoPlano.Text = "Plano de férias"
        '
        'opcaoDeslocacao
        '
        Me.opcaoDeslocacao.Image = CType(resources.GetObject("opcaoDeslocacao.Image"), System.Drawing.Image)
        Me.opcaoDeslocacao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoDeslocacao.Name = "opcaoDeslocacao"
        Me.opcaoDeslocacao.Size = New System.Drawing.Size(223, 30)
        Me.opcaoDeslocacao.Text = "Deslocação"
        '
        'opcaoFaltas
        '
        Me.opcaoFaltas.Image = CType(resources.GetObject("opcaoFaltas.Image"), System.Drawing.Image)
        Me.opcaoFaltas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoFaltas.Name = "opcaoFaltas"
        Me.opcaoFaltas.Size = New System.Drawing.Size(223, 30)
        Me.opcaoFaltas.Text = "Justificação de Faltas"
        '
        'opcaoHorasExtras
        '
        Me.opcaoHorasExtras.Image = CType(resources.GetObject("opcaoHorasExtras.Image"), System.Drawing.Image)
        Me.opcaoHorasExtras.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoHorasExtras.Name = "opcaoHorasExtras"
        Me.opcaoHorasExtras.Size = New System.Drawing.Size(223, 30)
        Me.opcaoHorasExtras.Text = "Horas Extras"
        '
        'botaoHelp
        '
        Me.botaoHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoHelp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoHelp.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoHelp.Image = CType(resources.GetObject("botaoHelp.Image"), System.Drawing.Image)
        Me.botaoHelp.Location = New System.Drawing.Point(248, 10)
        Me.botaoHelp.Name = "botaoHelp"
        Me.botaoHelp.Size = New System.Drawing.Size(96, 34)
        Me.botaoHelp.TabIndex = 41
        Me.botaoHelp.Text = "Ajuda"
        Me.botaoHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoHelp.UseVisualStyleBackColor = True
        Me.botaoHelp.Visible = False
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
        Me.botaoEditar.Location = New System.Drawing.Point(114, 10)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(120, 34)
        Me.botaoEditar.TabIndex = 27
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
        Me.botaoAdicionar.Location = New System.Drawing.Point(6, 10)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(98, 34)
        Me.botaoAdicionar.TabIndex = 26
        Me.botaoAdicionar.Text = "Salvar"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'ContentorDireito
        '
        Me.ContentorDireito.BackColor = System.Drawing.Color.White
        Me.ContentorDireito.Controls.Add(Me.rodape5)
        Me.ContentorDireito.Controls.Add(Me.rodape3)
        Me.ContentorDireito.Controls.Add(Me.rodape2)
        Me.ContentorDireito.Controls.Add(Me.Label1)
        Me.ContentorDireito.Controls.Add(Me.textoSalario)
        Me.ContentorDireito.Controls.Add(Me.painelFoto)
        Me.ContentorDireito.Dock = System.Windows.Forms.DockStyle.Right
        Me.ContentorDireito.Location = New System.Drawing.Point(630, 0)
        Me.ContentorDireito.Name = "ContentorDireito"
        Me.ContentorDireito.Size = New System.Drawing.Size(151, 396)
        Me.ContentorDireito.TabIndex = 0
        '
        'rodape5
        '
        Me.rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel13, Me.rodapeIdadeMinimaCategoria})
        Me.rodape5.Location = New System.Drawing.Point(0, 330)
        Me.rodape5.Name = "rodape5"
        Me.rodape5.Size = New System.Drawing.Size(151, 22)
        Me.rodape5.TabIndex = 213
        Me.rodape5.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel13.Text = "Min: "
        '
        'rodapeIdadeMinimaCategoria
        '
        Me.rodapeIdadeMinimaCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMinimaCategoria.Name = "rodapeIdadeMinimaCategoria"
        Me.rodapeIdadeMinimaCategoria.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdadeMinimaCategoria.Text = "Vazio"
        '
        'rodape3
        '
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel11, Me.rodapeIdadeMaximaCategoria})
        Me.rodape3.Location = New System.Drawing.Point(0, 352)
        Me.rodape3.Name = "rodape3"
        Me.rodape3.Size = New System.Drawing.Size(151, 22)
        Me.rodape3.TabIndex = 212
        Me.rodape3.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel11.Text = "Max: "
        '
        'rodapeIdadeMaximaCategoria
        '
        Me.rodapeIdadeMaximaCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdadeMaximaCategoria.Name = "rodapeIdadeMaximaCategoria"
        Me.rodapeIdadeMaximaCategoria.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdadeMaximaCategoria.Text = "Vazio"
        '
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCaminhoDaFoto, Me.ToolStripStatusLabel2, Me.rodapeCodigoFuncionario})
        Me.rodape2.Location = New System.Drawing.Point(0, 374)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(151, 22)
        Me.rodape2.TabIndex = 211
        Me.rodape2.Text = "StatusStrip1"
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
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel2.Text = " Id: "
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(36, 15)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 209)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 23)
        Me.Label1.TabIndex = 210
        Me.Label1.Text = "Salário mensal (automático):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoSalario
        '
        Me.textoSalario.BackColor = System.Drawing.Color.Transparent
        Me.textoSalario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSalario.Location = New System.Drawing.Point(6, 236)
        Me.textoSalario.Name = "textoSalario"
        Me.textoSalario.Size = New System.Drawing.Size(142, 24)
        Me.textoSalario.TabIndex = 209
        Me.textoSalario.Text = "0,0 KZ"
        Me.textoSalario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'painelFoto
        '
        Me.painelFoto.Controls.Add(Me.validaFoto)
        Me.painelFoto.Controls.Add(Me.botaoBuscaFoto)
        Me.painelFoto.Controls.Add(Me.FotoFuncionario)
        Me.painelFoto.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelFoto.Location = New System.Drawing.Point(0, 0)
        Me.painelFoto.Name = "painelFoto"
        Me.painelFoto.Size = New System.Drawing.Size(151, 192)
        Me.painelFoto.TabIndex = 0
        '
        'validaFoto
        '
        Me.validaFoto.BackColor = System.Drawing.Color.Transparent
        Me.validaFoto.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaFoto.ForeColor = System.Drawing.Color.Red
        Me.validaFoto.Location = New System.Drawing.Point(108, 157)
        Me.validaFoto.Name = "validaFoto"
        Me.validaFoto.Size = New System.Drawing.Size(32, 14)
        Me.validaFoto.TabIndex = 193
        Me.validaFoto.Text = "**"
        Me.validaFoto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validaFoto.Visible = False
        '
        'botaoBuscaFoto
        '
        Me.botaoBuscaFoto.Font = New System.Drawing.Font("Californian FB", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoBuscaFoto.Location = New System.Drawing.Point(6, 157)
        Me.botaoBuscaFoto.Name = "botaoBuscaFoto"
        Me.botaoBuscaFoto.Size = New System.Drawing.Size(91, 14)
        Me.botaoBuscaFoto.TabIndex = 26
        Me.botaoBuscaFoto.TabStop = True
        Me.botaoBuscaFoto.Text = "Buscar a foto"
        Me.botaoBuscaFoto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FotoFuncionario
        '
        Me.FotoFuncionario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FotoFuncionario.Dock = System.Windows.Forms.DockStyle.Top
        Me.FotoFuncionario.Location = New System.Drawing.Point(0, 0)
        Me.FotoFuncionario.Name = "FotoFuncionario"
        Me.FotoFuncionario.Size = New System.Drawing.Size(151, 141)
        Me.FotoFuncionario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoFuncionario.TabIndex = 192
        Me.FotoFuncionario.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Frm02Funcionario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.ContentorGeral)
        Me.Name = "Frm02Funcionario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de funcionário"
        Me.ContentorGeral.ResumeLayout(False)
        Me.ContentorPrincipal.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaInfoBase.ResumeLayout(False)
        Me.painelInfoGeral.ResumeLayout(False)
        Me.painelInfoGeral.PerformLayout()
        Me.paginaInfoContacto.ResumeLayout(False)
        Me.painelInfo2.ResumeLayout(False)
        Me.painelInfo2.PerformLayout()
        Me.paginaInfoProfissional.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.paginaInfoBancaria.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.contentorBaixo.ResumeLayout(False)
        Me.contentorBaixo.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.contentorTopo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContentorDireito.ResumeLayout(False)
        Me.ContentorDireito.PerformLayout()
        Me.rodape5.ResumeLayout(False)
        Me.rodape5.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.painelFoto.ResumeLayout(False)
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
