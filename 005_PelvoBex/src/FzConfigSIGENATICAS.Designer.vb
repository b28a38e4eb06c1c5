<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzConfigSIGENATICAS
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzConfigSIGENATICAS))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SemOAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelCentral = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaGeral = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.comboModuloInicial = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoLema = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoCertificado = New System.Windows.Forms.TextBox()
        Me.textoInfoCertificadoAGT = New System.Windows.Forms.TextBox()
        Me.textoInfoRodapePublicidade = New System.Windows.Forms.TextBox()
        Me.textoVersãoDoAplicativo = New System.Windows.Forms.TextBox()
        Me.textoNomeDoAplicativo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.selectorEstamosEmTeste = New System.Windows.Forms.CheckBox()
        Me.paginaCriptografia = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.grupoOutraVariaveis = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.textoVersaoDaChave = New System.Windows.Forms.TextBox()
        Me.grupoChavePublica = New System.Windows.Forms.GroupBox()
        Me.textoChavePublica = New System.Windows.Forms.RichTextBox()
        Me.grupoChavePrivada = New System.Windows.Forms.GroupBox()
        Me.textoChavePrivada = New System.Windows.Forms.RichTextBox()
        Me.paginaEmpresaProdutora = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.textoInformacaoBancaria = New System.Windows.Forms.RichTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.textoMensagemValidacao = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.textoMensagemPadrao = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.textoEndereco = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.textoAnoValidacao = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.textoTelefoneEmpresa = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoEmailEmpresa = New System.Windows.Forms.TextBox()
        Me.textoNifEmpresa = New System.Windows.Forms.TextBox()
        Me.textoNomeEmpresa = New System.Windows.Forms.TextBox()
        Me.paginaAccaoPadrao = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.PictureBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.textoServidor = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.selectorUsarSeriesIntegradas = New System.Windows.Forms.CheckBox()
        Me.selectorUsarSeriesManuais = New System.Windows.Forms.CheckBox()
        Me.selectorCambiarModeloFactura = New System.Windows.Forms.CheckBox()
        Me.selectorMostrarMotivoDeIsencao = New System.Windows.Forms.CheckBox()
        Me.selectorIgualarNIF = New System.Windows.Forms.CheckBox()
        Me.comboNifConsumidorFinalSaft = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.comboNifConsumidorFinalFactura = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.selectorEdicao = New System.Windows.Forms.CheckBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.botaoSalvar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.BunifuSeparator1 = New Bunifu.Framework.UI.BunifuSeparator()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelGeral.SuspendLayout()
        Me.panelCentral.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaGeral.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.paginaCriptografia.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grupoOutraVariaveis.SuspendLayout()
        Me.grupoChavePublica.SuspendLayout()
        Me.grupoChavePrivada.SuspendLayout()
        Me.paginaEmpresaProdutora.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.paginaAccaoPadrao.SuspendLayout()
        CType(Me.Button3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.panelRodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNovoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 30)
        '
        'AddNovoToolStripMenuItem
        '
        Me.AddNovoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComAssistenteToolStripMenuItem, Me.SemOAssistenteToolStripMenuItem})
        Me.AddNovoToolStripMenuItem.Name = "AddNovoToolStripMenuItem"
        Me.AddNovoToolStripMenuItem.Size = New System.Drawing.Size(153, 26)
        Me.AddNovoToolStripMenuItem.Text = "Adicionar"
        '
        'ComAssistenteToolStripMenuItem
        '
        Me.ComAssistenteToolStripMenuItem.Name = "ComAssistenteToolStripMenuItem"
        Me.ComAssistenteToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.ComAssistenteToolStripMenuItem.Text = "com o Assistente"
        '
        'SemOAssistenteToolStripMenuItem
        '
        Me.SemOAssistenteToolStripMenuItem.Name = "SemOAssistenteToolStripMenuItem"
        Me.SemOAssistenteToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.SemOAssistenteToolStripMenuItem.Text = "sem o Assistente"
        '
        'panelGeral
        '
        Me.panelGeral.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.panelGeral.Controls.Add(Me.panelCentral)
        Me.panelGeral.Controls.Add(Me.panelRodape)
        Me.panelGeral.Controls.Add(Me.Panel2)
        Me.panelGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGeral.Location = New System.Drawing.Point(0, 0)
        Me.panelGeral.Name = "panelGeral"
        Me.panelGeral.Size = New System.Drawing.Size(992, 679)
        Me.panelGeral.TabIndex = 97
        '
        'panelCentral
        '
        Me.panelCentral.BackColor = System.Drawing.Color.White
        Me.panelCentral.Controls.Add(Me.TabControl1)
        Me.panelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCentral.Location = New System.Drawing.Point(0, 33)
        Me.panelCentral.Name = "panelCentral"
        Me.panelCentral.Size = New System.Drawing.Size(992, 582)
        Me.panelCentral.TabIndex = 100
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaGeral)
        Me.TabControl1.Controls.Add(Me.paginaCriptografia)
        Me.TabControl1.Controls.Add(Me.paginaEmpresaProdutora)
        Me.TabControl1.Controls.Add(Me.paginaAccaoPadrao)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(8, 5)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(992, 582)
        Me.TabControl1.TabIndex = 0
        '
        'paginaGeral
        '
        Me.paginaGeral.Controls.Add(Me.Panel1)
        Me.paginaGeral.ImageIndex = 1
        Me.paginaGeral.Location = New System.Drawing.Point(4, 35)
        Me.paginaGeral.Name = "paginaGeral"
        Me.paginaGeral.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaGeral.Size = New System.Drawing.Size(984, 543)
        Me.paginaGeral.TabIndex = 0
        Me.paginaGeral.Text = "INFORMAÇÕES GERAIS"
        Me.paginaGeral.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(978, 537)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.comboModuloInicial)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.textoLema)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.textoCertificado)
        Me.GroupBox1.Controls.Add(Me.textoInfoCertificadoAGT)
        Me.GroupBox1.Controls.Add(Me.textoInfoRodapePublicidade)
        Me.GroupBox1.Controls.Add(Me.textoVersãoDoAplicativo)
        Me.GroupBox1.Controls.Add(Me.textoNomeDoAplicativo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.selectorEstamosEmTeste)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 537)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Variáveis do programador (Para manutenção)"
        '
        'comboModuloInicial
        '
        Me.comboModuloInicial.FormattingEnabled = True
        Me.comboModuloInicial.Items.AddRange(New Object() {"Venda", "RH", "Full"})
        Me.comboModuloInicial.Location = New System.Drawing.Point(288, 307)
        Me.comboModuloInicial.Name = "comboModuloInicial"
        Me.comboModuloInicial.Size = New System.Drawing.Size(592, 25)
        Me.comboModuloInicial.TabIndex = 129
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(7, 305)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(275, 23)
        Me.Label17.TabIndex = 128
        Me.Label17.Text = "Módulo padrão:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 221)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(275, 23)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "Lema do aplicativo:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoLema
        '
        Me.textoLema.Location = New System.Drawing.Point(288, 221)
        Me.textoLema.Name = "textoLema"
        Me.textoLema.Size = New System.Drawing.Size(592, 23)
        Me.textoLema.TabIndex = 126
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(275, 23)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Texto do Cet. AGT:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(275, 23)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "Texto de publicidade (Rodapé):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(275, 23)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Versão do aplicativo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(275, 23)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Nome do aplicativo:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoCertificado
        '
        Me.textoCertificado.Location = New System.Drawing.Point(288, 77)
        Me.textoCertificado.Name = "textoCertificado"
        Me.textoCertificado.Size = New System.Drawing.Size(94, 23)
        Me.textoCertificado.TabIndex = 121
        '
        'textoInfoCertificadoAGT
        '
        Me.textoInfoCertificadoAGT.Location = New System.Drawing.Point(288, 192)
        Me.textoInfoCertificadoAGT.Name = "textoInfoCertificadoAGT"
        Me.textoInfoCertificadoAGT.Size = New System.Drawing.Size(592, 23)
        Me.textoInfoCertificadoAGT.TabIndex = 120
        '
        'textoInfoRodapePublicidade
        '
        Me.textoInfoRodapePublicidade.Location = New System.Drawing.Point(288, 164)
        Me.textoInfoRodapePublicidade.Name = "textoInfoRodapePublicidade"
        Me.textoInfoRodapePublicidade.Size = New System.Drawing.Size(592, 23)
        Me.textoInfoRodapePublicidade.TabIndex = 119
        '
        'textoVersãoDoAplicativo
        '
        Me.textoVersãoDoAplicativo.Location = New System.Drawing.Point(288, 136)
        Me.textoVersãoDoAplicativo.Name = "textoVersãoDoAplicativo"
        Me.textoVersãoDoAplicativo.Size = New System.Drawing.Size(94, 23)
        Me.textoVersãoDoAplicativo.TabIndex = 118
        '
        'textoNomeDoAplicativo
        '
        Me.textoNomeDoAplicativo.Location = New System.Drawing.Point(288, 106)
        Me.textoNomeDoAplicativo.Name = "textoNomeDoAplicativo"
        Me.textoNomeDoAplicativo.Size = New System.Drawing.Size(592, 23)
        Me.textoNomeDoAplicativo.TabIndex = 117
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(274, 26)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Nº Certificado:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'selectorEstamosEmTeste
        '
        Me.selectorEstamosEmTeste.AutoSize = True
        Me.selectorEstamosEmTeste.Location = New System.Drawing.Point(6, 32)
        Me.selectorEstamosEmTeste.Name = "selectorEstamosEmTeste"
        Me.selectorEstamosEmTeste.Size = New System.Drawing.Size(138, 21)
        Me.selectorEstamosEmTeste.TabIndex = 51
        Me.selectorEstamosEmTeste.Text = "ESTAMOS EM TESTE"
        Me.selectorEstamosEmTeste.UseVisualStyleBackColor = True
        '
        'paginaCriptografia
        '
        Me.paginaCriptografia.Controls.Add(Me.Panel3)
        Me.paginaCriptografia.ImageIndex = 0
        Me.paginaCriptografia.Location = New System.Drawing.Point(4, 35)
        Me.paginaCriptografia.Name = "paginaCriptografia"
        Me.paginaCriptografia.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaCriptografia.Size = New System.Drawing.Size(984, 543)
        Me.paginaCriptografia.TabIndex = 1
        Me.paginaCriptografia.Text = "CRIPTOGRAFIA"
        Me.paginaCriptografia.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.grupoOutraVariaveis)
        Me.Panel3.Controls.Add(Me.grupoChavePublica)
        Me.Panel3.Controls.Add(Me.grupoChavePrivada)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(978, 537)
        Me.Panel3.TabIndex = 0
        '
        'grupoOutraVariaveis
        '
        Me.grupoOutraVariaveis.Controls.Add(Me.Label11)
        Me.grupoOutraVariaveis.Controls.Add(Me.textoVersaoDaChave)
        Me.grupoOutraVariaveis.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoOutraVariaveis.Location = New System.Drawing.Point(617, 312)
        Me.grupoOutraVariaveis.Name = "grupoOutraVariaveis"
        Me.grupoOutraVariaveis.Size = New System.Drawing.Size(322, 102)
        Me.grupoOutraVariaveis.TabIndex = 136
        Me.grupoOutraVariaveis.TabStop = False
        Me.grupoOutraVariaveis.Text = "Outras variáveis"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(217, 23)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "Versão da chave:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoVersaoDaChave
        '
        Me.textoVersaoDaChave.Location = New System.Drawing.Point(8, 54)
        Me.textoVersaoDaChave.Name = "textoVersaoDaChave"
        Me.textoVersaoDaChave.Size = New System.Drawing.Size(217, 23)
        Me.textoVersaoDaChave.TabIndex = 133
        Me.textoVersaoDaChave.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grupoChavePublica
        '
        Me.grupoChavePublica.Controls.Add(Me.textoChavePublica)
        Me.grupoChavePublica.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoChavePublica.Location = New System.Drawing.Point(617, 8)
        Me.grupoChavePublica.Name = "grupoChavePublica"
        Me.grupoChavePublica.Size = New System.Drawing.Size(358, 246)
        Me.grupoChavePublica.TabIndex = 2
        Me.grupoChavePublica.TabStop = False
        Me.grupoChavePublica.Text = "Chave Pública"
        '
        'textoChavePublica
        '
        Me.textoChavePublica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoChavePublica.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoChavePublica.Location = New System.Drawing.Point(3, 19)
        Me.textoChavePublica.Name = "textoChavePublica"
        Me.textoChavePublica.Size = New System.Drawing.Size(352, 224)
        Me.textoChavePublica.TabIndex = 0
        Me.textoChavePublica.Text = ""
        '
        'grupoChavePrivada
        '
        Me.grupoChavePrivada.Controls.Add(Me.textoChavePrivada)
        Me.grupoChavePrivada.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoChavePrivada.Location = New System.Drawing.Point(10, 8)
        Me.grupoChavePrivada.Name = "grupoChavePrivada"
        Me.grupoChavePrivada.Size = New System.Drawing.Size(601, 499)
        Me.grupoChavePrivada.TabIndex = 1
        Me.grupoChavePrivada.TabStop = False
        Me.grupoChavePrivada.Text = "Chave Privada"
        '
        'textoChavePrivada
        '
        Me.textoChavePrivada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoChavePrivada.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoChavePrivada.Location = New System.Drawing.Point(3, 19)
        Me.textoChavePrivada.Name = "textoChavePrivada"
        Me.textoChavePrivada.Size = New System.Drawing.Size(595, 477)
        Me.textoChavePrivada.TabIndex = 0
        Me.textoChavePrivada.Text = ""
        '
        'paginaEmpresaProdutora
        '
        Me.paginaEmpresaProdutora.Controls.Add(Me.Panel4)
        Me.paginaEmpresaProdutora.ImageIndex = 2
        Me.paginaEmpresaProdutora.Location = New System.Drawing.Point(4, 35)
        Me.paginaEmpresaProdutora.Name = "paginaEmpresaProdutora"
        Me.paginaEmpresaProdutora.Size = New System.Drawing.Size(984, 543)
        Me.paginaEmpresaProdutora.TabIndex = 2
        Me.paginaEmpresaProdutora.Text = "EMPRESA PRODUTORA"
        Me.paginaEmpresaProdutora.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.textoInformacaoBancaria)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.textoMensagemValidacao)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.textoMensagemPadrao)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.textoEndereco)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.textoAnoValidacao)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.textoTelefoneEmpresa)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.textoEmailEmpresa)
        Me.Panel4.Controls.Add(Me.textoNifEmpresa)
        Me.Panel4.Controls.Add(Me.textoNomeEmpresa)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(984, 543)
        Me.Panel4.TabIndex = 0
        '
        'textoInformacaoBancaria
        '
        Me.textoInformacaoBancaria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoInformacaoBancaria.Location = New System.Drawing.Point(242, 238)
        Me.textoInformacaoBancaria.Name = "textoInformacaoBancaria"
        Me.textoInformacaoBancaria.Size = New System.Drawing.Size(619, 78)
        Me.textoInformacaoBancaria.TabIndex = 166
        Me.textoInformacaoBancaria.Text = ""
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(19, 207)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(217, 23)
        Me.Label16.TabIndex = 165
        Me.Label16.Text = "Título da MsgBox Validação:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoMensagemValidacao
        '
        Me.textoMensagemValidacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMensagemValidacao.Location = New System.Drawing.Point(242, 207)
        Me.textoMensagemValidacao.Name = "textoMensagemValidacao"
        Me.textoMensagemValidacao.Size = New System.Drawing.Size(619, 23)
        Me.textoMensagemValidacao.TabIndex = 164
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(19, 177)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(217, 23)
        Me.Label15.TabIndex = 163
        Me.Label15.Text = "Título da MsgBox Padrão:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoMensagemPadrao
        '
        Me.textoMensagemPadrao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMensagemPadrao.Location = New System.Drawing.Point(242, 177)
        Me.textoMensagemPadrao.Name = "textoMensagemPadrao"
        Me.textoMensagemPadrao.Size = New System.Drawing.Size(619, 23)
        Me.textoMensagemPadrao.TabIndex = 162
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 238)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(217, 78)
        Me.Label14.TabIndex = 161
        Me.Label14.Text = "Info. Bancária (Para facturas em modo de formação):"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(217, 23)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "Endereço:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoEndereco
        '
        Me.textoEndereco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEndereco.Location = New System.Drawing.Point(242, 149)
        Me.textoEndereco.Name = "textoEndereco"
        Me.textoEndereco.Size = New System.Drawing.Size(619, 23)
        Me.textoEndereco.TabIndex = 159
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(19, 121)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(217, 23)
        Me.Label12.TabIndex = 158
        Me.Label12.Text = "Ano de validação:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoAnoValidacao
        '
        Me.textoAnoValidacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAnoValidacao.Location = New System.Drawing.Point(242, 121)
        Me.textoAnoValidacao.Name = "textoAnoValidacao"
        Me.textoAnoValidacao.Size = New System.Drawing.Size(619, 23)
        Me.textoAnoValidacao.TabIndex = 157
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(217, 23)
        Me.Label7.TabIndex = 156
        Me.Label7.Text = "Telefone:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTelefoneEmpresa
        '
        Me.textoTelefoneEmpresa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefoneEmpresa.Location = New System.Drawing.Point(242, 94)
        Me.textoTelefoneEmpresa.Name = "textoTelefoneEmpresa"
        Me.textoTelefoneEmpresa.Size = New System.Drawing.Size(619, 23)
        Me.textoTelefoneEmpresa.TabIndex = 155
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(19, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(217, 23)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "Email:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(217, 23)
        Me.Label9.TabIndex = 153
        Me.Label9.Text = "NIF:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(19, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(217, 23)
        Me.Label10.TabIndex = 152
        Me.Label10.Text = "Empresa:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoEmailEmpresa
        '
        Me.textoEmailEmpresa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEmailEmpresa.Location = New System.Drawing.Point(242, 65)
        Me.textoEmailEmpresa.Name = "textoEmailEmpresa"
        Me.textoEmailEmpresa.Size = New System.Drawing.Size(619, 23)
        Me.textoEmailEmpresa.TabIndex = 151
        '
        'textoNifEmpresa
        '
        Me.textoNifEmpresa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNifEmpresa.Location = New System.Drawing.Point(242, 41)
        Me.textoNifEmpresa.Name = "textoNifEmpresa"
        Me.textoNifEmpresa.Size = New System.Drawing.Size(182, 23)
        Me.textoNifEmpresa.TabIndex = 150
        '
        'textoNomeEmpresa
        '
        Me.textoNomeEmpresa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeEmpresa.Location = New System.Drawing.Point(242, 12)
        Me.textoNomeEmpresa.Name = "textoNomeEmpresa"
        Me.textoNomeEmpresa.Size = New System.Drawing.Size(619, 23)
        Me.textoNomeEmpresa.TabIndex = 149
        '
        'paginaAccaoPadrao
        '
        Me.paginaAccaoPadrao.Controls.Add(Me.Button3)
        Me.paginaAccaoPadrao.Controls.Add(Me.RadioButton4)
        Me.paginaAccaoPadrao.Controls.Add(Me.RadioButton3)
        Me.paginaAccaoPadrao.Controls.Add(Me.RadioButton2)
        Me.paginaAccaoPadrao.Controls.Add(Me.RadioButton1)
        Me.paginaAccaoPadrao.Controls.Add(Me.Button2)
        Me.paginaAccaoPadrao.Controls.Add(Me.Label20)
        Me.paginaAccaoPadrao.Controls.Add(Me.textoServidor)
        Me.paginaAccaoPadrao.Location = New System.Drawing.Point(4, 35)
        Me.paginaAccaoPadrao.Name = "paginaAccaoPadrao"
        Me.paginaAccaoPadrao.Size = New System.Drawing.Size(984, 543)
        Me.paginaAccaoPadrao.TabIndex = 3
        Me.paginaAccaoPadrao.Text = "SERVIDOR"
        Me.paginaAccaoPadrao.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(728, 83)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 25)
        Me.Button3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Button3.TabIndex = 323
        Me.Button3.TabStop = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(336, 47)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(116, 21)
        Me.RadioButton4.TabIndex = 140
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Personalizado"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(213, 47)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(99, 21)
        Me.RadioButton3.TabIndex = 139
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Visual Basic"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(118, 47)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(61, 21)
        Me.RadioButton2.TabIndex = 138
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Local"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(19, 47)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(55, 21)
        Me.RadioButton1.TabIndex = 137
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Aqui"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(19, 112)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(703, 32)
        Me.Button2.TabIndex = 135
        Me.Button2.Text = "Actualizar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightGray
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(18, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(704, 23)
        Me.Label20.TabIndex = 133
        Me.Label20.Text = "Localização do Servidor:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoServidor
        '
        Me.textoServidor.Location = New System.Drawing.Point(19, 83)
        Me.textoServidor.Name = "textoServidor"
        Me.textoServidor.ReadOnly = True
        Me.textoServidor.Size = New System.Drawing.Size(703, 23)
        Me.textoServidor.TabIndex = 132
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 35)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(984, 543)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Controls.Add(Me.selectorUsarSeriesIntegradas)
        Me.Panel5.Controls.Add(Me.selectorUsarSeriesManuais)
        Me.Panel5.Controls.Add(Me.selectorCambiarModeloFactura)
        Me.Panel5.Controls.Add(Me.selectorMostrarMotivoDeIsencao)
        Me.Panel5.Controls.Add(Me.selectorIgualarNIF)
        Me.Panel5.Controls.Add(Me.comboNifConsumidorFinalSaft)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.comboNifConsumidorFinalFactura)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(978, 537)
        Me.Panel5.TabIndex = 0
        '
        'selectorUsarSeriesIntegradas
        '
        Me.selectorUsarSeriesIntegradas.AutoSize = True
        Me.selectorUsarSeriesIntegradas.Location = New System.Drawing.Point(188, 307)
        Me.selectorUsarSeriesIntegradas.Name = "selectorUsarSeriesIntegradas"
        Me.selectorUsarSeriesIntegradas.Size = New System.Drawing.Size(163, 21)
        Me.selectorUsarSeriesIntegradas.TabIndex = 234
        Me.selectorUsarSeriesIntegradas.Text = "Usar séries Integradas"
        Me.selectorUsarSeriesIntegradas.UseVisualStyleBackColor = True
        '
        'selectorUsarSeriesManuais
        '
        Me.selectorUsarSeriesManuais.AutoSize = True
        Me.selectorUsarSeriesManuais.Location = New System.Drawing.Point(188, 270)
        Me.selectorUsarSeriesManuais.Name = "selectorUsarSeriesManuais"
        Me.selectorUsarSeriesManuais.Size = New System.Drawing.Size(149, 21)
        Me.selectorUsarSeriesManuais.TabIndex = 233
        Me.selectorUsarSeriesManuais.Text = "Usar séries manuais"
        Me.selectorUsarSeriesManuais.UseVisualStyleBackColor = True
        '
        'selectorCambiarModeloFactura
        '
        Me.selectorCambiarModeloFactura.AutoSize = True
        Me.selectorCambiarModeloFactura.Location = New System.Drawing.Point(188, 224)
        Me.selectorCambiarModeloFactura.Name = "selectorCambiarModeloFactura"
        Me.selectorCambiarModeloFactura.Size = New System.Drawing.Size(314, 21)
        Me.selectorCambiarModeloFactura.TabIndex = 232
        Me.selectorCambiarModeloFactura.Text = "Cambiar modelo da factura em tempo real"
        Me.selectorCambiarModeloFactura.UseVisualStyleBackColor = True
        '
        'selectorMostrarMotivoDeIsencao
        '
        Me.selectorMostrarMotivoDeIsencao.AutoSize = True
        Me.selectorMostrarMotivoDeIsencao.Location = New System.Drawing.Point(188, 197)
        Me.selectorMostrarMotivoDeIsencao.Name = "selectorMostrarMotivoDeIsencao"
        Me.selectorMostrarMotivoDeIsencao.Size = New System.Drawing.Size(371, 21)
        Me.selectorMostrarMotivoDeIsencao.TabIndex = 231
        Me.selectorMostrarMotivoDeIsencao.Text = "Mostrar o Codigo do motivo de isenção nas facturas"
        Me.selectorMostrarMotivoDeIsencao.UseVisualStyleBackColor = True
        '
        'selectorIgualarNIF
        '
        Me.selectorIgualarNIF.AutoSize = True
        Me.selectorIgualarNIF.Location = New System.Drawing.Point(188, 166)
        Me.selectorIgualarNIF.Name = "selectorIgualarNIF"
        Me.selectorIgualarNIF.Size = New System.Drawing.Size(347, 21)
        Me.selectorIgualarNIF.TabIndex = 230
        Me.selectorIgualarNIF.Text = "Usar NIF do consumidor final para Cliente sem NIF"
        Me.selectorIgualarNIF.UseVisualStyleBackColor = True
        '
        'comboNifConsumidorFinalSaft
        '
        Me.comboNifConsumidorFinalSaft.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNifConsumidorFinalSaft.FormattingEnabled = True
        Me.comboNifConsumidorFinalSaft.Items.AddRange(New Object() {"999999999", "Consumidor Final", "XXXXXXXXXXX"})
        Me.comboNifConsumidorFinalSaft.Location = New System.Drawing.Point(375, 124)
        Me.comboNifConsumidorFinalSaft.Name = "comboNifConsumidorFinalSaft"
        Me.comboNifConsumidorFinalSaft.Size = New System.Drawing.Size(213, 24)
        Me.comboNifConsumidorFinalSaft.TabIndex = 228
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(185, 124)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(185, 25)
        Me.Label18.TabIndex = 227
        Me.Label18.Text = "NIF do Cons. Final (Saft):"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboNifConsumidorFinalFactura
        '
        Me.comboNifConsumidorFinalFactura.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNifConsumidorFinalFactura.FormattingEnabled = True
        Me.comboNifConsumidorFinalFactura.Items.AddRange(New Object() {"999999999", "Consumidor Final", "XXXXXXXXXXX"})
        Me.comboNifConsumidorFinalFactura.Location = New System.Drawing.Point(375, 94)
        Me.comboNifConsumidorFinalFactura.Name = "comboNifConsumidorFinalFactura"
        Me.comboNifConsumidorFinalFactura.Size = New System.Drawing.Size(213, 24)
        Me.comboNifConsumidorFinalFactura.TabIndex = 226
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Gainsboro
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(185, 94)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(185, 25)
        Me.Label19.TabIndex = 225
        Me.Label19.Text = "NIF do Cons. Final (Factura):"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ChaveB24.png")
        Me.ImageList1.Images.SetKeyName(1, "Informacao24.png")
        Me.ImageList1.Images.SetKeyName(2, "DefinicoesD24.png")
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.White
        Me.panelRodape.Controls.Add(Me.LinkLabel5)
        Me.panelRodape.Controls.Add(Me.LinkLabel2)
        Me.panelRodape.Controls.Add(Me.selectorEdicao)
        Me.panelRodape.Controls.Add(Me.LinkLabel3)
        Me.panelRodape.Controls.Add(Me.LinkLabel4)
        Me.panelRodape.Controls.Add(Me.botaoSalvar)
        Me.panelRodape.Controls.Add(Me.BunifuSeparator1)
        Me.panelRodape.Controls.Add(Me.LinkLabel1)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 615)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(992, 64)
        Me.panelRodape.TabIndex = 99
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(7, 41)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(123, 13)
        Me.LinkLabel5.TabIndex = 136
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Gerir motivos de isenção"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(379, 13)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabel2.TabIndex = 117
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Gerir CAE's"
        '
        'selectorEdicao
        '
        Me.selectorEdicao.AutoSize = True
        Me.selectorEdicao.Location = New System.Drawing.Point(614, 17)
        Me.selectorEdicao.Name = "selectorEdicao"
        Me.selectorEdicao.Size = New System.Drawing.Size(99, 17)
        Me.selectorEdicao.TabIndex = 135
        Me.selectorEdicao.Text = "Habilitar edição"
        Me.selectorEdicao.UseVisualStyleBackColor = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(159, 13)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(114, 13)
        Me.LinkLabel3.TabIndex = 118
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Ver registo do SIftware"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(292, 13)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(70, 13)
        Me.LinkLabel4.TabIndex = 119
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Gerir Moedas"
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
        Me.botaoSalvar.Location = New System.Drawing.Point(793, 10)
        Me.botaoSalvar.Margin = New System.Windows.Forms.Padding(5)
        Me.botaoSalvar.Name = "botaoSalvar"
        Me.botaoSalvar.Size = New System.Drawing.Size(199, 54)
        Me.botaoSalvar.TabIndex = 3
        Me.botaoSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuSeparator1
        '
        Me.BunifuSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.BunifuSeparator1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BunifuSeparator1.LineColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.BunifuSeparator1.LineThickness = 1
        Me.BunifuSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.BunifuSeparator1.Name = "BunifuSeparator1"
        Me.BunifuSeparator1.Size = New System.Drawing.Size(992, 10)
        Me.BunifuSeparator1.TabIndex = 2
        Me.BunifuSeparator1.Transparency = 255
        Me.BunifuSeparator1.Vertical = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(7, 13)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(134, 13)
        Me.LinkLabel1.TabIndex = 113
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Gerir formas de pagamento"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 33)
        Me.Panel2.TabIndex = 98
        Me.Panel2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(627, 439)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(311, 64)
        Me.Button1.TabIndex = 137
        Me.Button1.Text = "Verificar Paridade da Chave Privada Local com a Pública da AGT"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FzConfigSIGENATICAS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelGeral)
        Me.Name = "FzConfigSIGENATICAS"
        Me.Size = New System.Drawing.Size(992, 679)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelGeral.ResumeLayout(False)
        Me.panelCentral.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaGeral.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.paginaCriptografia.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.grupoOutraVariaveis.ResumeLayout(False)
        Me.grupoOutraVariaveis.PerformLayout()
        Me.grupoChavePublica.ResumeLayout(False)
        Me.grupoChavePrivada.ResumeLayout(False)
        Me.paginaEmpresaProdutora.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.paginaAccaoPadrao.ResumeLayout(False)
        Me.paginaAccaoPadrao.PerformLayout()
        CType(Me.Button3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.panelRodape.ResumeLayout(False)
        Me.panelRodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelGeral As System.Windows.Forms.Panel
    Friend WithEvents panelCentral As System.Windows.Forms.Panel
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComAssistenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SemOAssistenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BunifuSeparator1 As Bunifu.Framework.UI.BunifuSeparator
    Friend WithEvents botaoSalvar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents selectorEstamosEmTeste As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaGeral As System.Windows.Forms.TabPage
    Friend WithEvents paginaCriptografia As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents grupoChavePublica As System.Windows.Forms.GroupBox
    Friend WithEvents textoChavePublica As System.Windows.Forms.RichTextBox
    Friend WithEvents grupoChavePrivada As System.Windows.Forms.GroupBox
    Friend WithEvents textoChavePrivada As System.Windows.Forms.RichTextBox
    Friend WithEvents textoCertificado As System.Windows.Forms.TextBox
    Friend WithEvents textoInfoCertificadoAGT As System.Windows.Forms.TextBox
    Friend WithEvents textoInfoRodapePublicidade As System.Windows.Forms.TextBox
    Friend WithEvents textoVersãoDoAplicativo As System.Windows.Forms.TextBox
    Friend WithEvents textoNomeDoAplicativo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoLema As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents textoVersaoDaChave As System.Windows.Forms.TextBox
    Friend WithEvents paginaEmpresaProdutora As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents textoInformacaoBancaria As System.Windows.Forms.RichTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents textoMensagemValidacao As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents textoMensagemPadrao As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents textoEndereco As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents textoAnoValidacao As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents textoTelefoneEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoEmailEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents textoNifEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents textoNomeEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents selectorEdicao As System.Windows.Forms.CheckBox
    Friend WithEvents grupoOutraVariaveis As System.Windows.Forms.GroupBox
    Friend WithEvents paginaAccaoPadrao As System.Windows.Forms.TabPage
    Friend WithEvents comboModuloInicial As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents comboNifConsumidorFinalSaft As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents comboNifConsumidorFinalFactura As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents selectorIgualarNIF As System.Windows.Forms.CheckBox
    Friend WithEvents selectorMostrarMotivoDeIsencao As System.Windows.Forms.CheckBox
    Friend WithEvents selectorCambiarModeloFactura As System.Windows.Forms.CheckBox
    Friend WithEvents selectorUsarSeriesIntegradas As System.Windows.Forms.CheckBox
    Friend WithEvents selectorUsarSeriesManuais As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents textoServidor As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
