<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F00EmpresaSimplifica
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F00EmpresaSimplifica))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaBase = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.validadorDeCAE = New System.Windows.Forms.Label()
        Me.validadorDeRegimeDeIVA = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.comboActividadeEconomica = New System.Windows.Forms.ComboBox()
        Me.comboRegime = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.botaoPreencher = New System.Windows.Forms.LinkLabel()
        Me.validadordeNIF = New System.Windows.Forms.Label()
        Me.validadorDeRegistoComercial = New System.Windows.Forms.Label()
        Me.validadorDeObjectoSocial = New System.Windows.Forms.Label()
        Me.validadorDeSedeSocial = New System.Windows.Forms.Label()
        Me.validadorDeDesignacaoComercial = New System.Windows.Forms.Label()
        Me.validadorDeNomeDaEmpresa = New System.Windows.Forms.Label()
        Me.textoDesignacaoComercial = New System.Windows.Forms.TextBox()
        Me.textoRegistoComercial = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.textoNIF = New System.Windows.Forms.TextBox()
        Me.textoObjectoSocial = New System.Windows.Forms.TextBox()
        Me.textoSede = New System.Windows.Forms.TextBox()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.paginaEndereco = New System.Windows.Forms.TabPage()
        Me.panelDadosDaEmpresa2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.textoTelefone3 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.botaoAddModelo = New System.Windows.Forms.PictureBox()
        Me.validadorDeTelefone2 = New System.Windows.Forms.Label()
        Me.validadorDeTelefone1 = New System.Windows.Forms.Label()
        Me.validadorDeEmail = New System.Windows.Forms.Label()
        Me.textoTelefone2 = New System.Windows.Forms.TextBox()
        Me.textoTelefone1 = New System.Windows.Forms.TextBox()
        Me.textoEmail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comboCidade = New System.Windows.Forms.ComboBox()
        Me.validadorDePais = New System.Windows.Forms.Label()
        Me.validadorDeProvincia = New System.Windows.Forms.Label()
        Me.validadorDeRua = New System.Windows.Forms.Label()
        Me.validadorDeNumeroDaPorta = New System.Windows.Forms.Label()
        Me.validadorDeCidade = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.comboPais = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comboProvincia = New System.Windows.Forms.ComboBox()
        Me.textoNomeDaRua = New System.Windows.Forms.TextBox()
        Me.textoNumeroDaPorta = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCAE = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCodigoDoPais = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.EnderecoDetalhado17 = New System.Windows.Forms.ToolStripStatusLabel()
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
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paginaEndereco.SuspendLayout()
        Me.panelDadosDaEmpresa2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Size = New System.Drawing.Size(775, 379)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(775, 334)
        Me.Panel4.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.paginaBase)
        Me.TabControl1.Controls.Add(Me.paginaEndereco)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.ItemSize = New System.Drawing.Size(144, 28)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(775, 334)
        Me.TabControl1.TabIndex = 245
        '
        'paginaBase
        '
        Me.paginaBase.Controls.Add(Me.Panel5)
        Me.paginaBase.ImageIndex = 0
        Me.paginaBase.Location = New System.Drawing.Point(4, 32)
        Me.paginaBase.Name = "paginaBase"
        Me.paginaBase.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaBase.Size = New System.Drawing.Size(767, 298)
        Me.paginaBase.TabIndex = 0
        Me.paginaBase.Text = "GERAL"
        Me.paginaBase.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.PictureBox3)
        Me.Panel5.Controls.Add(Me.validadorDeCAE)
        Me.Panel5.Controls.Add(Me.validadorDeRegimeDeIVA)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.comboActividadeEconomica)
        Me.Panel5.Controls.Add(Me.comboRegime)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.botaoPreencher)
        Me.Panel5.Controls.Add(Me.validadordeNIF)
        Me.Panel5.Controls.Add(Me.validadorDeRegistoComercial)
        Me.Panel5.Controls.Add(Me.validadorDeObjectoSocial)
        Me.Panel5.Controls.Add(Me.validadorDeSedeSocial)
        Me.Panel5.Controls.Add(Me.validadorDeDesignacaoComercial)
        Me.Panel5.Controls.Add(Me.validadorDeNomeDaEmpresa)
        Me.Panel5.Controls.Add(Me.textoDesignacaoComercial)
        Me.Panel5.Controls.Add(Me.textoRegistoComercial)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.textoNIF)
        Me.Panel5.Controls.Add(Me.textoObjectoSocial)
        Me.Panel5.Controls.Add(Me.textoSede)
        Me.Panel5.Controls.Add(Me.textoDesignacao)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(761, 292)
        Me.Panel5.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(624, 224)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 314
        Me.PictureBox3.TabStop = False
        '
        'validadorDeCAE
        '
        Me.validadorDeCAE.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeCAE.ForeColor = System.Drawing.Color.Red
        Me.validadorDeCAE.Location = New System.Drawing.Point(659, 225)
        Me.validadorDeCAE.Name = "validadorDeCAE"
        Me.validadorDeCAE.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeCAE.TabIndex = 310
        Me.validadorDeCAE.Text = "**"
        Me.validadorDeCAE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeRegimeDeIVA
        '
        Me.validadorDeRegimeDeIVA.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeRegimeDeIVA.ForeColor = System.Drawing.Color.Red
        Me.validadorDeRegimeDeIVA.Location = New System.Drawing.Point(634, 171)
        Me.validadorDeRegimeDeIVA.Name = "validadorDeRegimeDeIVA"
        Me.validadorDeRegimeDeIVA.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeRegimeDeIVA.TabIndex = 309
        Me.validadorDeRegimeDeIVA.Text = "**"
        Me.validadorDeRegimeDeIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 196)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(166, 25)
        Me.Label21.TabIndex = 307
        Me.Label21.Text = "Actividade Económica:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboActividadeEconomica
        '
        Me.comboActividadeEconomica.BackColor = System.Drawing.SystemColors.Info
        Me.comboActividadeEconomica.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboActividadeEconomica.FormattingEnabled = True
        Me.comboActividadeEconomica.Items.AddRange(New Object() {"FT01", "FT02", "FT03"})
        Me.comboActividadeEconomica.Location = New System.Drawing.Point(7, 224)
        Me.comboActividadeEconomica.Name = "comboActividadeEconomica"
        Me.comboActividadeEconomica.Size = New System.Drawing.Size(611, 21)
        Me.comboActividadeEconomica.TabIndex = 305
        '
        'comboRegime
        '
        Me.comboRegime.BackColor = System.Drawing.SystemColors.Info
        Me.comboRegime.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboRegime.FormattingEnabled = True
        Me.comboRegime.Items.AddRange(New Object() {"Regime Geral", "Regime Simplificado", "Regime de Exclusão"})
        Me.comboRegime.Location = New System.Drawing.Point(178, 168)
        Me.comboRegime.Name = "comboRegime"
        Me.comboRegime.Size = New System.Drawing.Size(447, 25)
        Me.comboRegime.TabIndex = 304
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 166)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(166, 25)
        Me.Label16.TabIndex = 306
        Me.Label16.Text = "Regime do IVA:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoPreencher
        '
        Me.botaoPreencher.AutoSize = True
        Me.botaoPreencher.Location = New System.Drawing.Point(677, 116)
        Me.botaoPreencher.Name = "botaoPreencher"
        Me.botaoPreencher.Size = New System.Drawing.Size(69, 17)
        Me.botaoPreencher.TabIndex = 252
        Me.botaoPreencher.TabStop = True
        Me.botaoPreencher.Text = "Preencher"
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
        Me.validadorDeRegistoComercial.Location = New System.Drawing.Point(641, 113)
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
        'validadorDeDesignacaoComercial
        '
        Me.validadorDeDesignacaoComercial.BackColor = System.Drawing.Color.Transparent
        Me.validadorDeDesignacaoComercial.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeDesignacaoComercial.ForeColor = System.Drawing.Color.Red
        Me.validadorDeDesignacaoComercial.Location = New System.Drawing.Point(641, 141)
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
        Me.textoDesignacaoComercial.Location = New System.Drawing.Point(180, 141)
        Me.textoDesignacaoComercial.Name = "textoDesignacaoComercial"
        Me.textoDesignacaoComercial.Size = New System.Drawing.Size(445, 22)
        Me.textoDesignacaoComercial.TabIndex = 9
        Me.textoDesignacaoComercial.Text = "Exemplo: LDA"
        '
        'textoRegistoComercial
        '
        Me.textoRegistoComercial.BackColor = System.Drawing.Color.White
        Me.textoRegistoComercial.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoRegistoComercial.Location = New System.Drawing.Point(180, 113)
        Me.textoRegistoComercial.Name = "textoRegistoComercial"
        Me.textoRegistoComercial.Size = New System.Drawing.Size(445, 22)
        Me.textoRegistoComercial.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 141)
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
        Me.Label32.Location = New System.Drawing.Point(4, 113)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(168, 22)
        Me.Label32.TabIndex = 234
        Me.Label32.Text = "Registo comercial:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNIF
        '
        Me.textoNIF.BackColor = System.Drawing.Color.White
        Me.textoNIF.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNIF.Location = New System.Drawing.Point(180, 85)
        Me.textoNIF.Name = "textoNIF"
        Me.textoNIF.Size = New System.Drawing.Size(447, 22)
        Me.textoNIF.TabIndex = 3
        '
        'textoObjectoSocial
        '
        Me.textoObjectoSocial.BackColor = System.Drawing.Color.White
        Me.textoObjectoSocial.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoObjectoSocial.Location = New System.Drawing.Point(180, 58)
        Me.textoObjectoSocial.Name = "textoObjectoSocial"
        Me.textoObjectoSocial.Size = New System.Drawing.Size(447, 22)
        Me.textoObjectoSocial.TabIndex = 2
        Me.textoObjectoSocial.Text = "Exemplo: Comércio prestação de servíços"
        '
        'textoSede
        '
        Me.textoSede.BackColor = System.Drawing.Color.White
        Me.textoSede.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSede.Location = New System.Drawing.Point(180, 31)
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
        'paginaEndereco
        '
        Me.paginaEndereco.Controls.Add(Me.panelDadosDaEmpresa2)
        Me.paginaEndereco.ImageIndex = 1
        Me.paginaEndereco.Location = New System.Drawing.Point(4, 32)
        Me.paginaEndereco.Name = "paginaEndereco"
        Me.paginaEndereco.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaEndereco.Size = New System.Drawing.Size(767, 298)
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
        Me.panelDadosDaEmpresa2.Size = New System.Drawing.Size(761, 292)
        Me.panelDadosDaEmpresa2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.textoTelefone3)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.botaoAddModelo)
        Me.GroupBox1.Controls.Add(Me.validadorDeTelefone2)
        Me.GroupBox1.Controls.Add(Me.validadorDeTelefone1)
        Me.GroupBox1.Controls.Add(Me.validadorDeEmail)
        Me.GroupBox1.Controls.Add(Me.textoTelefone2)
        Me.GroupBox1.Controls.Add(Me.textoTelefone1)
        Me.GroupBox1.Controls.Add(Me.textoEmail)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.comboCidade)
        Me.GroupBox1.Controls.Add(Me.validadorDePais)
        Me.GroupBox1.Controls.Add(Me.validadorDeProvincia)
        Me.GroupBox1.Controls.Add(Me.validadorDeRua)
        Me.GroupBox1.Controls.Add(Me.validadorDeNumeroDaPorta)
        Me.GroupBox1.Controls.Add(Me.validadorDeCidade)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.comboPais)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.comboProvincia)
        Me.GroupBox1.Controls.Add(Me.textoNomeDaRua)
        Me.GroupBox1.Controls.Add(Me.textoNumeroDaPorta)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(761, 292)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Endereço da empresa"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(603, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 20)
        Me.Label7.TabIndex = 318
        Me.Label7.Text = "**"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTelefone3
        '
        Me.textoTelefone3.BackColor = System.Drawing.Color.White
        Me.textoTelefone3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone3.Location = New System.Drawing.Point(211, 261)
        Me.textoTelefone3.Name = "textoTelefone3"
        Me.textoTelefone3.Size = New System.Drawing.Size(386, 23)
        Me.textoTelefone3.TabIndex = 316
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(27, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(178, 23)
        Me.Label10.TabIndex = 317
        Me.Label10.Text = "TELEFONE (+):"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(603, 23)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 315
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(603, 55)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 314
        Me.PictureBox1.TabStop = False
        '
        'botaoAddModelo
        '
        Me.botaoAddModelo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddModelo.Image = CType(resources.GetObject("botaoAddModelo.Image"), System.Drawing.Image)
        Me.botaoAddModelo.Location = New System.Drawing.Point(603, 88)
        Me.botaoAddModelo.Name = "botaoAddModelo"
        Me.botaoAddModelo.Size = New System.Drawing.Size(24, 25)
        Me.botaoAddModelo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddModelo.TabIndex = 313
        Me.botaoAddModelo.TabStop = False
        '
        'validadorDeTelefone2
        '
        Me.validadorDeTelefone2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeTelefone2.ForeColor = System.Drawing.Color.Green
        Me.validadorDeTelefone2.Location = New System.Drawing.Point(603, 235)
        Me.validadorDeTelefone2.Name = "validadorDeTelefone2"
        Me.validadorDeTelefone2.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeTelefone2.TabIndex = 312
        Me.validadorDeTelefone2.Text = "**"
        Me.validadorDeTelefone2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeTelefone1
        '
        Me.validadorDeTelefone1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeTelefone1.ForeColor = System.Drawing.Color.Red
        Me.validadorDeTelefone1.Location = New System.Drawing.Point(603, 206)
        Me.validadorDeTelefone1.Name = "validadorDeTelefone1"
        Me.validadorDeTelefone1.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeTelefone1.TabIndex = 311
        Me.validadorDeTelefone1.Text = "**"
        Me.validadorDeTelefone1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeEmail
        '
        Me.validadorDeEmail.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeEmail.ForeColor = System.Drawing.Color.Red
        Me.validadorDeEmail.Location = New System.Drawing.Point(603, 174)
        Me.validadorDeEmail.Name = "validadorDeEmail"
        Me.validadorDeEmail.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeEmail.TabIndex = 309
        Me.validadorDeEmail.Text = "**"
        Me.validadorDeEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTelefone2
        '
        Me.textoTelefone2.BackColor = System.Drawing.Color.White
        Me.textoTelefone2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone2.Location = New System.Drawing.Point(211, 232)
        Me.textoTelefone2.Name = "textoTelefone2"
        Me.textoTelefone2.Size = New System.Drawing.Size(386, 23)
        Me.textoTelefone2.TabIndex = 304
        '
        'textoTelefone1
        '
        Me.textoTelefone1.BackColor = System.Drawing.Color.White
        Me.textoTelefone1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone1.Location = New System.Drawing.Point(211, 203)
        Me.textoTelefone1.Name = "textoTelefone1"
        Me.textoTelefone1.Size = New System.Drawing.Size(386, 23)
        Me.textoTelefone1.TabIndex = 303
        '
        'textoEmail
        '
        Me.textoEmail.BackColor = System.Drawing.Color.White
        Me.textoEmail.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEmail.Location = New System.Drawing.Point(211, 174)
        Me.textoEmail.Name = "textoEmail"
        Me.textoEmail.Size = New System.Drawing.Size(386, 23)
        Me.textoEmail.TabIndex = 301
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(27, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(178, 23)
        Me.Label9.TabIndex = 308
        Me.Label9.Text = "TELEFONE (2):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(27, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(178, 23)
        Me.Label8.TabIndex = 307
        Me.Label8.Text = "TELEFONE (1):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(26, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(178, 23)
        Me.Label6.TabIndex = 305
        Me.Label6.Text = "EMAIL:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.validadorDePais.Location = New System.Drawing.Point(636, 24)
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
        Me.validadorDeProvincia.Location = New System.Drawing.Point(636, 59)
        Me.validadorDeProvincia.Name = "validadorDeProvincia"
        Me.validadorDeProvincia.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeProvincia.TabIndex = 295
        Me.validadorDeProvincia.Text = "**"
        Me.validadorDeProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeRua
        '
        Me.validadorDeRua.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeRua.ForeColor = System.Drawing.Color.Red
        Me.validadorDeRua.Location = New System.Drawing.Point(603, 146)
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
        Me.validadorDeNumeroDaPorta.Location = New System.Drawing.Point(603, 120)
        Me.validadorDeNumeroDaPorta.Name = "validadorDeNumeroDaPorta"
        Me.validadorDeNumeroDaPorta.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeNumeroDaPorta.TabIndex = 291
        Me.validadorDeNumeroDaPorta.Text = "**"
        Me.validadorDeNumeroDaPorta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validadorDeCidade
        '
        Me.validadorDeCidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validadorDeCidade.ForeColor = System.Drawing.Color.Red
        Me.validadorDeCidade.Location = New System.Drawing.Point(636, 93)
        Me.validadorDeCidade.Name = "validadorDeCidade"
        Me.validadorDeCidade.Size = New System.Drawing.Size(31, 20)
        Me.validadorDeCidade.TabIndex = 289
        Me.validadorDeCidade.Text = "**"
        Me.validadorDeCidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(197, 25)
        Me.Label13.TabIndex = 288
        Me.Label13.Text = "PAÍS:"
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
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(197, 25)
        Me.Label5.TabIndex = 242
        Me.Label5.Text = "PROVÍNCIA:"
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
        'textoNomeDaRua
        '
        Me.textoNomeDaRua.BackColor = System.Drawing.SystemColors.Info
        Me.textoNomeDaRua.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeDaRua.Location = New System.Drawing.Point(211, 145)
        Me.textoNomeDaRua.Name = "textoNomeDaRua"
        Me.textoNomeDaRua.Size = New System.Drawing.Size(386, 23)
        Me.textoNomeDaRua.TabIndex = 15
        '
        'textoNumeroDaPorta
        '
        Me.textoNumeroDaPorta.BackColor = System.Drawing.SystemColors.Info
        Me.textoNumeroDaPorta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroDaPorta.Location = New System.Drawing.Point(211, 119)
        Me.textoNumeroDaPorta.Name = "textoNumeroDaPorta"
        Me.textoNumeroDaPorta.Size = New System.Drawing.Size(386, 23)
        Me.textoNumeroDaPorta.TabIndex = 14
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 146)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(197, 25)
        Me.Label24.TabIndex = 192
        Me.Label24.Text = "NOME DA RUA:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 118)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(197, 25)
        Me.Label25.TabIndex = 190
        Me.Label25.Text = "Nº DA PORTA:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 85)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(197, 25)
        Me.Label29.TabIndex = 182
        Me.Label29.Text = "MUNICÍPIO/CIDADE:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel3.Location = New System.Drawing.Point(0, 334)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(775, 45)
        Me.Panel3.TabIndex = 1
        '
        'rodape
        '
        Me.rodape.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCAE, Me.ToolStripStatusLabel2, Me.textoCodigoDoPais, Me.ToolStripStatusLabel3, Me.EnderecoDetalhado17})
        Me.rodape.Location = New System.Drawing.Point(475, 23)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(300, 22)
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
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel3.Text = "Endereço detalhado: "
        '
        'EnderecoDetalhado17
        '
        Me.EnderecoDetalhado17.Name = "EnderecoDetalhado17"
        Me.EnderecoDetalhado17.Size = New System.Drawing.Size(26, 17)
        Me.EnderecoDetalhado17.Text = "Vazio"
        '
        'legendaValidacao
        '
        Me.legendaValidacao.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidacao.Dock = System.Windows.Forms.DockStyle.Left
        Me.legendaValidacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacao.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidacao.Name = "legendaValidacao"
        Me.legendaValidacao.Size = New System.Drawing.Size(475, 45)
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
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.ToolStripStatusLabel15, Me.ToolStripStatusLabel16, Me.ToolStripStatusLabel17, Me.ToolStripStatusLabel18, Me.ToolStripStatusLabel19, Me.ToolStripStatusLabel20, Me.ToolStripStatusLabel21})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 23)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(775, 22)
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
        'F00EmpresaSimplifica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(775, 379)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F00EmpresaSimplifica"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Registo dos dados da empresa"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaBase.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paginaEndereco.ResumeLayout(False)
        Me.panelDadosDaEmpresa2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaBase As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents paginaEndereco As System.Windows.Forms.TabPage
    Friend WithEvents panelDadosDaEmpresa2 As System.Windows.Forms.Panel
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents textoNIF As System.Windows.Forms.TextBox
    Friend WithEvents textoObjectoSocial As System.Windows.Forms.TextBox
    Friend WithEvents textoSede As System.Windows.Forms.TextBox
    Friend WithEvents textoDesignacaoComercial As System.Windows.Forms.TextBox
    Friend WithEvents textoRegistoComercial As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comboProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents textoNomeDaRua As System.Windows.Forms.TextBox
    Friend WithEvents textoNumeroDaPorta As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents validadorDeDesignacaoComercial As System.Windows.Forms.Label
    Friend WithEvents validadorDeNomeDaEmpresa As System.Windows.Forms.Label
    Friend WithEvents validadorDeSedeSocial As System.Windows.Forms.Label
    Friend WithEvents validadorDeRegistoComercial As System.Windows.Forms.Label
    Friend WithEvents validadorDeObjectoSocial As System.Windows.Forms.Label
    Friend WithEvents validadorDePais As System.Windows.Forms.Label
    Friend WithEvents validadorDeProvincia As System.Windows.Forms.Label
    Friend WithEvents validadorDeRua As System.Windows.Forms.Label
    Friend WithEvents validadorDeNumeroDaPorta As System.Windows.Forms.Label
    Friend WithEvents validadorDeCidade As System.Windows.Forms.Label
    Friend WithEvents legendaValidacao As System.Windows.Forms.Label
    Friend WithEvents validadordeNIF As System.Windows.Forms.Label
    Friend WithEvents comboCidade As System.Windows.Forms.ComboBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCAE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoCodigoDoPais As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemNovo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditarEsteRegistoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirEsteRegistoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecarregarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoPreencher As System.Windows.Forms.LinkLabel
    Friend WithEvents comboPais As System.Windows.Forms.ComboBox
    Friend WithEvents validadorDeTelefone2 As System.Windows.Forms.Label
    Friend WithEvents validadorDeTelefone1 As System.Windows.Forms.Label
    Friend WithEvents validadorDeEmail As System.Windows.Forms.Label
    Friend WithEvents textoTelefone2 As System.Windows.Forms.TextBox
    Friend WithEvents textoTelefone1 As System.Windows.Forms.TextBox
    Friend WithEvents textoEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents validadorDeCAE As System.Windows.Forms.Label
    Friend WithEvents validadorDeRegimeDeIVA As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents comboActividadeEconomica As System.Windows.Forms.ComboBox
    Friend WithEvents comboRegime As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents botaoAddModelo As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EnderecoDetalhado17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents textoTelefone3 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
