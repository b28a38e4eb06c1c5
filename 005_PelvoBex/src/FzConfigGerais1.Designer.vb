<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzConfigGerais1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzConfigGerais1))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SemOAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelCentral = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoTempoDeContactoCliente = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.selectorNotificacaoGeral = New System.Windows.Forms.CheckBox()
        Me.selectorNotificacaoRH = New System.Windows.Forms.CheckBox()
        Me.selectorNotificacaoVenda = New System.Windows.Forms.CheckBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comboModeloPainel = New System.Windows.Forms.ComboBox()
        Me.selectorGerirTroco = New System.Windows.Forms.CheckBox()
        Me.selectorMostrarLogoFactPequenas = New System.Windows.Forms.CheckBox()
        Me.selectorImporLimitedeCredito = New System.Windows.Forms.CheckBox()
        Me.selectorAjustarCextoNaVenda = New System.Windows.Forms.CheckBox()
        Me.textoRodapeFactura1 = New System.Windows.Forms.RichTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.textoNotaDeGarantiaGeral = New System.Windows.Forms.RichTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoTempoDeVencimentoFactura = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboModoDeUso = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoLimiteDeCreditoDaEmpresa = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoOBSProformidade = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.comboMetodoCusteio = New System.Windows.Forms.ComboBox()
        Me.selectorComentarProdutosNoCadastro = New System.Windows.Forms.CheckBox()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.botaoSalvar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.BunifuSeparator1 = New Bunifu.Framework.UI.BunifuSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.textoTempoDeVencimentoProForma = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelGeral.SuspendLayout()
        Me.panelCentral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.panelGeral.Size = New System.Drawing.Size(901, 540)
        Me.panelGeral.TabIndex = 97
        '
        'panelCentral
        '
        Me.panelCentral.BackColor = System.Drawing.Color.White
        Me.panelCentral.Controls.Add(Me.GroupBox1)
        Me.panelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCentral.Location = New System.Drawing.Point(0, 27)
        Me.panelCentral.Name = "panelCentral"
        Me.panelCentral.Size = New System.Drawing.Size(901, 456)
        Me.panelCentral.TabIndex = 100
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.textoTempoDeVencimentoProForma)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.textoTempoDeContactoCliente)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.selectorNotificacaoGeral)
        Me.GroupBox1.Controls.Add(Me.selectorNotificacaoRH)
        Me.GroupBox1.Controls.Add(Me.selectorNotificacaoVenda)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.comboModeloPainel)
        Me.GroupBox1.Controls.Add(Me.selectorGerirTroco)
        Me.GroupBox1.Controls.Add(Me.selectorMostrarLogoFactPequenas)
        Me.GroupBox1.Controls.Add(Me.selectorImporLimitedeCredito)
        Me.GroupBox1.Controls.Add(Me.selectorAjustarCextoNaVenda)
        Me.GroupBox1.Controls.Add(Me.textoRodapeFactura1)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.textoNotaDeGarantiaGeral)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.textoTempoDeVencimentoFactura)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.comboModoDeUso)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.textoLimiteDeCreditoDaEmpresa)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.textoOBSProformidade)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.comboMetodoCusteio)
        Me.GroupBox1.Controls.Add(Me.selectorComentarProdutosNoCadastro)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(901, 456)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Variáveis fiscais"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(742, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 22)
        Me.Label9.TabIndex = 207
        Me.Label9.Text = "Dias"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoTempoDeContactoCliente
        '
        Me.textoTempoDeContactoCliente.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTempoDeContactoCliente.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoDeContactoCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoTempoDeContactoCliente.HintForeColor = System.Drawing.Color.Empty
        Me.textoTempoDeContactoCliente.HintText = ""
        Me.textoTempoDeContactoCliente.isPassword = False
        Me.textoTempoDeContactoCliente.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTempoDeContactoCliente.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTempoDeContactoCliente.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTempoDeContactoCliente.LineThickness = 1
        Me.textoTempoDeContactoCliente.Location = New System.Drawing.Point(682, 72)
        Me.textoTempoDeContactoCliente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTempoDeContactoCliente.Name = "textoTempoDeContactoCliente"
        Me.textoTempoDeContactoCliente.Size = New System.Drawing.Size(53, 22)
        Me.textoTempoDeContactoCliente.TabIndex = 206
        Me.textoTempoDeContactoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(531, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 25)
        Me.Label10.TabIndex = 205
        Me.Label10.Text = "T. Contacto ao cliente:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'selectorNotificacaoGeral
        '
        Me.selectorNotificacaoGeral.AutoSize = True
        Me.selectorNotificacaoGeral.Location = New System.Drawing.Point(702, 335)
        Me.selectorNotificacaoGeral.Name = "selectorNotificacaoGeral"
        Me.selectorNotificacaoGeral.Size = New System.Drawing.Size(118, 17)
        Me.selectorNotificacaoGeral.TabIndex = 204
        Me.selectorNotificacaoGeral.Text = "Notificações Gerais"
        Me.selectorNotificacaoGeral.UseVisualStyleBackColor = True
        '
        'selectorNotificacaoRH
        '
        Me.selectorNotificacaoRH.AutoSize = True
        Me.selectorNotificacaoRH.Location = New System.Drawing.Point(702, 285)
        Me.selectorNotificacaoRH.Name = "selectorNotificacaoRH"
        Me.selectorNotificacaoRH.Size = New System.Drawing.Size(119, 17)
        Me.selectorNotificacaoRH.TabIndex = 203
        Me.selectorNotificacaoRH.Text = "Notificações de RH"
        Me.selectorNotificacaoRH.UseVisualStyleBackColor = True
        '
        'selectorNotificacaoVenda
        '
        Me.selectorNotificacaoVenda.AutoSize = True
        Me.selectorNotificacaoVenda.Location = New System.Drawing.Point(702, 238)
        Me.selectorNotificacaoVenda.Name = "selectorNotificacaoVenda"
        Me.selectorNotificacaoVenda.Size = New System.Drawing.Size(139, 17)
        Me.selectorNotificacaoVenda.TabIndex = 202
        Me.selectorNotificacaoVenda.Text = "Notificações de Vendas"
        Me.selectorNotificacaoVenda.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(613, 392)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(51, 13)
        Me.LinkLabel1.TabIndex = 201
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Visualizar"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(437, 417)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 22)
        Me.Label7.TabIndex = 200
        Me.Label7.Text = "Painel de controlo:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboModeloPainel
        '
        Me.comboModeloPainel.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModeloPainel.FormattingEnabled = True
        Me.comboModeloPainel.Items.AddRange(New Object() {"Painel 1", "Painel 2"})
        Me.comboModeloPainel.Location = New System.Drawing.Point(567, 417)
        Me.comboModeloPainel.Name = "comboModeloPainel"
        Me.comboModeloPainel.Size = New System.Drawing.Size(222, 24)
        Me.comboModeloPainel.TabIndex = 199
        '
        'selectorGerirTroco
        '
        Me.selectorGerirTroco.AutoSize = True
        Me.selectorGerirTroco.Location = New System.Drawing.Point(261, 394)
        Me.selectorGerirTroco.Name = "selectorGerirTroco"
        Me.selectorGerirTroco.Size = New System.Drawing.Size(75, 17)
        Me.selectorGerirTroco.TabIndex = 198
        Me.selectorGerirTroco.Text = "Gerir troco"
        Me.selectorGerirTroco.UseVisualStyleBackColor = True
        '
        'selectorMostrarLogoFactPequenas
        '
        Me.selectorMostrarLogoFactPequenas.AutoSize = True
        Me.selectorMostrarLogoFactPequenas.Location = New System.Drawing.Point(261, 358)
        Me.selectorMostrarLogoFactPequenas.Name = "selectorMostrarLogoFactPequenas"
        Me.selectorMostrarLogoFactPequenas.Size = New System.Drawing.Size(199, 17)
        Me.selectorMostrarLogoFactPequenas.TabIndex = 197
        Me.selectorMostrarLogoFactPequenas.Text = "Mostrar Logo nas facturas peguenas"
        Me.selectorMostrarLogoFactPequenas.UseVisualStyleBackColor = True
        '
        'selectorImporLimitedeCredito
        '
        Me.selectorImporLimitedeCredito.AutoSize = True
        Me.selectorImporLimitedeCredito.Location = New System.Drawing.Point(534, 47)
        Me.selectorImporLimitedeCredito.Name = "selectorImporLimitedeCredito"
        Me.selectorImporLimitedeCredito.Size = New System.Drawing.Size(222, 17)
        Me.selectorImporLimitedeCredito.TabIndex = 196
        Me.selectorImporLimitedeCredito.Text = "Impor limite de crédito Cliente/Fornecedor"
        Me.selectorImporLimitedeCredito.UseVisualStyleBackColor = True
        '
        'selectorAjustarCextoNaVenda
        '
        Me.selectorAjustarCextoNaVenda.AutoSize = True
        Me.selectorAjustarCextoNaVenda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.selectorAjustarCextoNaVenda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorAjustarCextoNaVenda.Location = New System.Drawing.Point(32, 388)
        Me.selectorAjustarCextoNaVenda.Name = "selectorAjustarCextoNaVenda"
        Me.selectorAjustarCextoNaVenda.Size = New System.Drawing.Size(167, 20)
        Me.selectorAjustarCextoNaVenda.TabIndex = 195
        Me.selectorAjustarCextoNaVenda.Text = "Meu monitor é Quadrado"
        Me.selectorAjustarCextoNaVenda.UseVisualStyleBackColor = False
        '
        'textoRodapeFactura1
        '
        Me.textoRodapeFactura1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoRodapeFactura1.Location = New System.Drawing.Point(261, 213)
        Me.textoRodapeFactura1.Name = "textoRodapeFactura1"
        Me.textoRodapeFactura1.Size = New System.Drawing.Size(435, 66)
        Me.textoRodapeFactura1.TabIndex = 194
        Me.textoRodapeFactura1.Text = ""
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 213)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(247, 66)
        Me.Label16.TabIndex = 193
        Me.Label16.Text = "Comentário de rodapé da factura:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNotaDeGarantiaGeral
        '
        Me.textoNotaDeGarantiaGeral.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNotaDeGarantiaGeral.Location = New System.Drawing.Point(261, 285)
        Me.textoNotaDeGarantiaGeral.Name = "textoNotaDeGarantiaGeral"
        Me.textoNotaDeGarantiaGeral.Size = New System.Drawing.Size(435, 67)
        Me.textoNotaDeGarantiaGeral.TabIndex = 192
        Me.textoNotaDeGarantiaGeral.Text = ""
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 285)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(247, 67)
        Me.Label18.TabIndex = 191
        Me.Label18.Text = "Texto da nota de garantia:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(342, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 22)
        Me.Label4.TabIndex = 183
        Me.Label4.Text = "Dias"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoTempoDeVencimentoFactura
        '
        Me.textoTempoDeVencimentoFactura.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTempoDeVencimentoFactura.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoDeVencimentoFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoTempoDeVencimentoFactura.HintForeColor = System.Drawing.Color.Empty
        Me.textoTempoDeVencimentoFactura.HintText = ""
        Me.textoTempoDeVencimentoFactura.isPassword = False
        Me.textoTempoDeVencimentoFactura.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTempoDeVencimentoFactura.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTempoDeVencimentoFactura.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTempoDeVencimentoFactura.LineThickness = 1
        Me.textoTempoDeVencimentoFactura.Location = New System.Drawing.Point(261, 132)
        Me.textoTempoDeVencimentoFactura.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTempoDeVencimentoFactura.Name = "textoTempoDeVencimentoFactura"
        Me.textoTempoDeVencimentoFactura.Size = New System.Drawing.Size(65, 22)
        Me.textoTempoDeVencimentoFactura.TabIndex = 182
        Me.textoTempoDeVencimentoFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(247, 25)
        Me.Label6.TabIndex = 181
        Me.Label6.Text = "Tempo de vencimento das facturas:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(247, 22)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "Modo de uso do aplicativo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboModoDeUso
        '
        Me.comboModoDeUso.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModoDeUso.FormattingEnabled = True
        Me.comboModoDeUso.Items.AddRange(New Object() {"Formação", "Profissional"})
        Me.comboModoDeUso.Location = New System.Drawing.Point(261, 75)
        Me.comboModoDeUso.Name = "comboModoDeUso"
        Me.comboModoDeUso.Size = New System.Drawing.Size(222, 24)
        Me.comboModoDeUso.TabIndex = 179
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(490, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 29)
        Me.Label3.TabIndex = 178
        Me.Label3.Text = "KZ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoLimiteDeCreditoDaEmpresa
        '
        Me.textoLimiteDeCreditoDaEmpresa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoLimiteDeCreditoDaEmpresa.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLimiteDeCreditoDaEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoLimiteDeCreditoDaEmpresa.HintForeColor = System.Drawing.Color.Empty
        Me.textoLimiteDeCreditoDaEmpresa.HintText = ""
        Me.textoLimiteDeCreditoDaEmpresa.isPassword = False
        Me.textoLimiteDeCreditoDaEmpresa.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoLimiteDeCreditoDaEmpresa.LineIdleColor = System.Drawing.Color.Gray
        Me.textoLimiteDeCreditoDaEmpresa.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoLimiteDeCreditoDaEmpresa.LineThickness = 1
        Me.textoLimiteDeCreditoDaEmpresa.Location = New System.Drawing.Point(261, 103)
        Me.textoLimiteDeCreditoDaEmpresa.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoLimiteDeCreditoDaEmpresa.Name = "textoLimiteDeCreditoDaEmpresa"
        Me.textoLimiteDeCreditoDaEmpresa.Size = New System.Drawing.Size(222, 22)
        Me.textoLimiteDeCreditoDaEmpresa.TabIndex = 177
        Me.textoLimiteDeCreditoDaEmpresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 22)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Limite máximo de créditos da empresa:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoOBSProformidade
        '
        Me.textoOBSProformidade.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoOBSProformidade.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoOBSProformidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoOBSProformidade.HintForeColor = System.Drawing.Color.Empty
        Me.textoOBSProformidade.HintText = ""
        Me.textoOBSProformidade.isPassword = False
        Me.textoOBSProformidade.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoOBSProformidade.LineIdleColor = System.Drawing.Color.Gray
        Me.textoOBSProformidade.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoOBSProformidade.LineThickness = 1
        Me.textoOBSProformidade.Location = New System.Drawing.Point(261, 47)
        Me.textoOBSProformidade.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoOBSProformidade.Name = "textoOBSProformidade"
        Me.textoOBSProformidade.Size = New System.Drawing.Size(222, 22)
        Me.textoOBSProformidade.TabIndex = 175
        Me.textoOBSProformidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(247, 22)
        Me.Label5.TabIndex = 174
        Me.Label5.Text = "Observação da factura pró-forma:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(247, 24)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "Método de Custeio padrão:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMetodoCusteio
        '
        Me.comboMetodoCusteio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMetodoCusteio.FormattingEnabled = True
        Me.comboMetodoCusteio.Items.AddRange(New Object() {"FIFO", "LIFO", "CMP"})
        Me.comboMetodoCusteio.Location = New System.Drawing.Point(261, 19)
        Me.comboMetodoCusteio.Name = "comboMetodoCusteio"
        Me.comboMetodoCusteio.Size = New System.Drawing.Size(222, 24)
        Me.comboMetodoCusteio.TabIndex = 52
        '
        'selectorComentarProdutosNoCadastro
        '
        Me.selectorComentarProdutosNoCadastro.AutoSize = True
        Me.selectorComentarProdutosNoCadastro.Location = New System.Drawing.Point(534, 18)
        Me.selectorComentarProdutosNoCadastro.Name = "selectorComentarProdutosNoCadastro"
        Me.selectorComentarProdutosNoCadastro.Size = New System.Drawing.Size(282, 17)
        Me.selectorComentarProdutosNoCadastro.TabIndex = 51
        Me.selectorComentarProdutosNoCadastro.Text = "Mostrar campo ""Comentário"" no Cadastro de Produtos"
        Me.selectorComentarProdutosNoCadastro.UseVisualStyleBackColor = True
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.White
        Me.panelRodape.Controls.Add(Me.botaoSalvar)
        Me.panelRodape.Controls.Add(Me.BunifuSeparator1)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 483)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(901, 57)
        Me.panelRodape.TabIndex = 99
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
        Me.botaoSalvar.Location = New System.Drawing.Point(676, 10)
        Me.botaoSalvar.Margin = New System.Windows.Forms.Padding(5)
        Me.botaoSalvar.Name = "botaoSalvar"
        Me.botaoSalvar.Size = New System.Drawing.Size(225, 47)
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
        Me.BunifuSeparator1.Size = New System.Drawing.Size(901, 10)
        Me.BunifuSeparator1.TabIndex = 2
        Me.BunifuSeparator1.Transparency = 255
        Me.BunifuSeparator1.Vertical = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(901, 27)
        Me.Panel2.TabIndex = 98
        Me.Panel2.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(342, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(141, 22)
        Me.Label11.TabIndex = 210
        Me.Label11.Text = "Dias"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoTempoDeVencimentoProForma
        '
        Me.textoTempoDeVencimentoProForma.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTempoDeVencimentoProForma.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoDeVencimentoProForma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoTempoDeVencimentoProForma.HintForeColor = System.Drawing.Color.Empty
        Me.textoTempoDeVencimentoProForma.HintText = ""
        Me.textoTempoDeVencimentoProForma.isPassword = False
        Me.textoTempoDeVencimentoProForma.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTempoDeVencimentoProForma.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTempoDeVencimentoProForma.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTempoDeVencimentoProForma.LineThickness = 1
        Me.textoTempoDeVencimentoProForma.Location = New System.Drawing.Point(261, 168)
        Me.textoTempoDeVencimentoProForma.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTempoDeVencimentoProForma.Name = "textoTempoDeVencimentoProForma"
        Me.textoTempoDeVencimentoProForma.Size = New System.Drawing.Size(65, 22)
        Me.textoTempoDeVencimentoProForma.TabIndex = 209
        Me.textoTempoDeVencimentoProForma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 165)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(247, 25)
        Me.Label12.TabIndex = 208
        Me.Label12.Text = "Tempo de vencimento da Pró-Forma:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FzConfigGerais1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelGeral)
        Me.Name = "FzConfigGerais1"
        Me.Size = New System.Drawing.Size(901, 540)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelGeral.ResumeLayout(False)
        Me.panelCentral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.panelRodape.ResumeLayout(False)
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoSalvar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents comboMetodoCusteio As System.Windows.Forms.ComboBox
    Friend WithEvents selectorComentarProdutosNoCadastro As System.Windows.Forms.CheckBox
    Friend WithEvents textoOBSProformidade As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoLimiteDeCreditoDaEmpresa As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboModoDeUso As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoTempoDeVencimentoFactura As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoNotaDeGarantiaGeral As System.Windows.Forms.RichTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents textoRodapeFactura1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents selectorAjustarCextoNaVenda As System.Windows.Forms.CheckBox
    Friend WithEvents selectorImporLimitedeCredito As System.Windows.Forms.CheckBox
    Friend WithEvents selectorMostrarLogoFactPequenas As System.Windows.Forms.CheckBox
    Friend WithEvents selectorGerirTroco As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comboModeloPainel As System.Windows.Forms.ComboBox
    Friend WithEvents selectorNotificacaoGeral As System.Windows.Forms.CheckBox
    Friend WithEvents selectorNotificacaoRH As System.Windows.Forms.CheckBox
    Friend WithEvents selectorNotificacaoVenda As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoTempoDeContactoCliente As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents textoTempoDeVencimentoProForma As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
