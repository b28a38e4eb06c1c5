<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02Servicos13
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
        Dim Animation1 As BunifuAnimatorNS.Animation = New BunifuAnimatorNS.Animation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F02Servicos13))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelCentral = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.textoPrecoComIVA = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoTaxaIPU = New System.Windows.Forms.Label()
        Me.comboCategoriaIPU = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.textoDesconto2 = New System.Windows.Forms.TextBox()
        Me.legendataXaDoIva = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoGarantia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoPrecoSemIVA = New System.Windows.Forms.TextBox()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.legendaMotivoDeIsencao = New System.Windows.Forms.Label()
        Me.comboMotivoIsencao = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.comboImposto = New System.Windows.Forms.ComboBox()
        Me.botaoAddServico = New System.Windows.Forms.PictureBox()
        Me.legendaPreco = New System.Windows.Forms.Label()
        Me.legendaMoeda = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboCategoria = New System.Windows.Forms.ComboBox()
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
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCidgoMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel30 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoSemDescontoSemIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoSemIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeDoImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValeIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoModulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoBasePartida = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoBaseChegada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaRetencao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.legendaValidacao = New System.Windows.Forms.Label()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TransicaoDetalhes = New BunifuAnimatorNS.BunifuTransition(Me.components)
        Me.Panel1.SuspendLayout()
        Me.PanelCentral.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.botaoAddServico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape2.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.panelTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PanelCentral)
        Me.Panel1.Controls.Add(Me.panelTopo)
        Me.TransicaoDetalhes.SetDecoration(Me.Panel1, BunifuAnimatorNS.DecorationType.None)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1098, 467)
        Me.Panel1.TabIndex = 0
        '
        'PanelCentral
        '
        Me.PanelCentral.BackColor = System.Drawing.Color.White
        Me.PanelCentral.Controls.Add(Me.Panel3)
        Me.TransicaoDetalhes.SetDecoration(Me.PanelCentral, BunifuAnimatorNS.DecorationType.None)
        Me.PanelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCentral.Location = New System.Drawing.Point(0, 58)
        Me.PanelCentral.Name = "PanelCentral"
        Me.PanelCentral.Size = New System.Drawing.Size(1098, 409)
        Me.PanelCentral.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.TransicaoDetalhes.SetDecoration(Me.Panel3, BunifuAnimatorNS.DecorationType.None)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1098, 409)
        Me.Panel3.TabIndex = 29
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.textoTaxaIPU)
        Me.GroupBox3.Controls.Add(Me.comboCategoriaIPU)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.textoDesconto2)
        Me.GroupBox3.Controls.Add(Me.legendataXaDoIva)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.textoGarantia)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.textoPrecoSemIVA)
        Me.GroupBox3.Controls.Add(Me.textoDesignacao)
        Me.GroupBox3.Controls.Add(Me.legendaMotivoDeIsencao)
        Me.GroupBox3.Controls.Add(Me.comboMotivoIsencao)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.comboImposto)
        Me.GroupBox3.Controls.Add(Me.botaoAddServico)
        Me.GroupBox3.Controls.Add(Me.legendaPreco)
        Me.GroupBox3.Controls.Add(Me.legendaMoeda)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.comboCategoria)
        Me.GroupBox3.Controls.Add(Me.rodape2)
        Me.GroupBox3.Controls.Add(Me.rodape3)
        Me.GroupBox3.Controls.Add(Me.StatusStrip1)
        Me.TransicaoDetalhes.SetDecoration(Me.GroupBox3, BunifuAnimatorNS.DecorationType.None)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1098, 409)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Informações gerais"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.textoPrecoComIVA)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.TransicaoDetalhes.SetDecoration(Me.Panel2, BunifuAnimatorNS.DecorationType.None)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 376)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1092, 30)
        Me.Panel2.TabIndex = 409
        '
        'textoPrecoComIVA
        '
        Me.textoPrecoComIVA.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.textoPrecoComIVA, BunifuAnimatorNS.DecorationType.None)
        Me.textoPrecoComIVA.Dock = System.Windows.Forms.DockStyle.Right
        Me.textoPrecoComIVA.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoComIVA.Location = New System.Drawing.Point(795, 0)
        Me.textoPrecoComIVA.Name = "textoPrecoComIVA"
        Me.textoPrecoComIVA.Size = New System.Drawing.Size(297, 30)
        Me.textoPrecoComIVA.TabIndex = 413
        Me.textoPrecoComIVA.Text = "0,00 AOA"
        Me.textoPrecoComIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label7, BunifuAnimatorNS.DecorationType.None)
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(303, 30)
        Me.Label7.TabIndex = 412
        Me.Label7.Text = "PREÇO DE VENDA LÍQUIDO:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label2, BunifuAnimatorNS.DecorationType.None)
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(442, 309)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(511, 32)
        Me.Label2.TabIndex = 408
        Me.Label2.Text = "Isto aparece na carta de garantia"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoTaxaIPU
        '
        Me.textoTaxaIPU.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.textoTaxaIPU, BunifuAnimatorNS.DecorationType.None)
        Me.textoTaxaIPU.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxaIPU.Location = New System.Drawing.Point(959, 110)
        Me.textoTaxaIPU.Name = "textoTaxaIPU"
        Me.textoTaxaIPU.Size = New System.Drawing.Size(73, 35)
        Me.textoTaxaIPU.TabIndex = 407
        Me.textoTaxaIPU.Text = "000"
        Me.textoTaxaIPU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboCategoriaIPU
        '
        Me.comboCategoriaIPU.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.comboCategoriaIPU, BunifuAnimatorNS.DecorationType.None)
        Me.comboCategoriaIPU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboCategoriaIPU.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCategoriaIPU.ForeColor = System.Drawing.Color.Black
        Me.comboCategoriaIPU.FormattingEnabled = True
        Me.comboCategoriaIPU.Items.AddRange(New Object() {"%", "KZ"})
        Me.comboCategoriaIPU.Location = New System.Drawing.Point(290, 192)
        Me.comboCategoriaIPU.Name = "comboCategoriaIPU"
        Me.comboCategoriaIPU.Size = New System.Drawing.Size(663, 35)
        Me.comboCategoriaIPU.TabIndex = 404
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label29, BunifuAnimatorNS.DecorationType.None)
        Me.Label29.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(49, 191)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(235, 35)
        Me.Label29.TabIndex = 405
        Me.Label29.Text = "RETENÇÃO NA FONTE:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDesconto2
        '
        Me.TransicaoDetalhes.SetDecoration(Me.textoDesconto2, BunifuAnimatorNS.DecorationType.None)
        Me.textoDesconto2.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesconto2.Location = New System.Drawing.Point(290, 271)
        Me.textoDesconto2.Name = "textoDesconto2"
        Me.textoDesconto2.Size = New System.Drawing.Size(100, 32)
        Me.textoDesconto2.TabIndex = 385
        Me.textoDesconto2.Text = "0"
        Me.textoDesconto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'legendataXaDoIva
        '
        Me.legendataXaDoIva.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.legendataXaDoIva, BunifuAnimatorNS.DecorationType.None)
        Me.legendataXaDoIva.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendataXaDoIva.Location = New System.Drawing.Point(959, 194)
        Me.legendataXaDoIva.Name = "legendataXaDoIva"
        Me.legendataXaDoIva.Size = New System.Drawing.Size(73, 34)
        Me.legendataXaDoIva.TabIndex = 384
        Me.legendataXaDoIva.Text = "---"
        Me.legendataXaDoIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label5, BunifuAnimatorNS.DecorationType.None)
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(49, 271)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(235, 32)
        Me.Label5.TabIndex = 381
        Me.Label5.Text = "DESC. PROMOÇÃO:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label6, BunifuAnimatorNS.DecorationType.None)
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(396, 271)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 32)
        Me.Label6.TabIndex = 382
        Me.Label6.Text = "AOA"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoGarantia
        '
        Me.TransicaoDetalhes.SetDecoration(Me.textoGarantia, BunifuAnimatorNS.DecorationType.None)
        Me.textoGarantia.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoGarantia.Location = New System.Drawing.Point(290, 309)
        Me.textoGarantia.Name = "textoGarantia"
        Me.textoGarantia.Size = New System.Drawing.Size(100, 32)
        Me.textoGarantia.TabIndex = 380
        Me.textoGarantia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label3, BunifuAnimatorNS.DecorationType.None)
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(49, 309)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 32)
        Me.Label3.TabIndex = 378
        Me.Label3.Text = "TEMPO DE GARANTIA:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label4, BunifuAnimatorNS.DecorationType.None)
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(396, 309)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 32)
        Me.Label4.TabIndex = 379
        Me.Label4.Text = "DIA"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoPrecoSemIVA
        '
        Me.textoPrecoSemIVA.BackColor = System.Drawing.SystemColors.Info
        Me.TransicaoDetalhes.SetDecoration(Me.textoPrecoSemIVA, BunifuAnimatorNS.DecorationType.None)
        Me.textoPrecoSemIVA.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoSemIVA.Location = New System.Drawing.Point(290, 233)
        Me.textoPrecoSemIVA.Name = "textoPrecoSemIVA"
        Me.textoPrecoSemIVA.Size = New System.Drawing.Size(241, 32)
        Me.textoPrecoSemIVA.TabIndex = 377
        Me.textoPrecoSemIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoDesignacao
        '
        Me.TransicaoDetalhes.SetDecoration(Me.textoDesignacao, BunifuAnimatorNS.DecorationType.None)
        Me.textoDesignacao.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(290, 31)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(663, 32)
        Me.textoDesignacao.TabIndex = 376
        '
        'legendaMotivoDeIsencao
        '
        Me.legendaMotivoDeIsencao.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.legendaMotivoDeIsencao, BunifuAnimatorNS.DecorationType.None)
        Me.legendaMotivoDeIsencao.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMotivoDeIsencao.Location = New System.Drawing.Point(49, 151)
        Me.legendaMotivoDeIsencao.Name = "legendaMotivoDeIsencao"
        Me.legendaMotivoDeIsencao.Size = New System.Drawing.Size(235, 35)
        Me.legendaMotivoDeIsencao.TabIndex = 371
        Me.legendaMotivoDeIsencao.Text = "MOTIVO DE ISENÇÃO:"
        Me.legendaMotivoDeIsencao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMotivoIsencao
        '
        Me.comboMotivoIsencao.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.comboMotivoIsencao, BunifuAnimatorNS.DecorationType.None)
        Me.comboMotivoIsencao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboMotivoIsencao.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMotivoIsencao.ForeColor = System.Drawing.Color.Black
        Me.comboMotivoIsencao.FormattingEnabled = True
        Me.comboMotivoIsencao.Location = New System.Drawing.Point(290, 151)
        Me.comboMotivoIsencao.Name = "comboMotivoIsencao"
        Me.comboMotivoIsencao.Size = New System.Drawing.Size(663, 35)
        Me.comboMotivoIsencao.TabIndex = 370
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label23, BunifuAnimatorNS.DecorationType.None)
        Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(49, 110)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(235, 35)
        Me.Label23.TabIndex = 369
        Me.Label23.Text = "IMPOSTO (IVA):"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboImposto
        '
        Me.comboImposto.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.comboImposto, BunifuAnimatorNS.DecorationType.None)
        Me.comboImposto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboImposto.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboImposto.ForeColor = System.Drawing.Color.Black
        Me.comboImposto.FormattingEnabled = True
        Me.comboImposto.Location = New System.Drawing.Point(290, 110)
        Me.comboImposto.Name = "comboImposto"
        Me.comboImposto.Size = New System.Drawing.Size(663, 35)
        Me.comboImposto.TabIndex = 368
        '
        'botaoAddServico
        '
        Me.TransicaoDetalhes.SetDecoration(Me.botaoAddServico, BunifuAnimatorNS.DecorationType.None)
        Me.botaoAddServico.Image = CType(resources.GetObject("botaoAddServico.Image"), System.Drawing.Image)
        Me.botaoAddServico.Location = New System.Drawing.Point(959, 69)
        Me.botaoAddServico.Name = "botaoAddServico"
        Me.botaoAddServico.Size = New System.Drawing.Size(40, 35)
        Me.botaoAddServico.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddServico.TabIndex = 287
        Me.botaoAddServico.TabStop = False
        '
        'legendaPreco
        '
        Me.legendaPreco.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.legendaPreco, BunifuAnimatorNS.DecorationType.None)
        Me.legendaPreco.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPreco.Location = New System.Drawing.Point(49, 233)
        Me.legendaPreco.Name = "legendaPreco"
        Me.legendaPreco.Size = New System.Drawing.Size(235, 32)
        Me.legendaPreco.TabIndex = 281
        Me.legendaPreco.Text = "PREÇO DE VENDA:"
        Me.legendaPreco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaMoeda
        '
        Me.legendaMoeda.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.legendaMoeda, BunifuAnimatorNS.DecorationType.None)
        Me.legendaMoeda.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMoeda.Location = New System.Drawing.Point(537, 233)
        Me.legendaMoeda.Name = "legendaMoeda"
        Me.legendaMoeda.Size = New System.Drawing.Size(157, 32)
        Me.legendaMoeda.TabIndex = 282
        Me.legendaMoeda.Text = "AOA"
        Me.legendaMoeda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label14, BunifuAnimatorNS.DecorationType.None)
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(49, 69)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(235, 35)
        Me.Label14.TabIndex = 215
        Me.Label14.Text = "CATEGORIA:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label1, BunifuAnimatorNS.DecorationType.None)
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(49, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 32)
        Me.Label1.TabIndex = 197
        Me.Label1.Text = "DESIGNAÇÃO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCategoria
        '
        Me.comboCategoria.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.comboCategoria, BunifuAnimatorNS.DecorationType.None)
        Me.comboCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboCategoria.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCategoria.ForeColor = System.Drawing.Color.Black
        Me.comboCategoria.FormattingEnabled = True
        Me.comboCategoria.Location = New System.Drawing.Point(290, 69)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.Size = New System.Drawing.Size(663, 35)
        Me.comboCategoria.TabIndex = 198
        '
        'rodape2
        '
        Me.TransicaoDetalhes.SetDecoration(Me.rodape2, BunifuAnimatorNS.DecorationType.None)
        Me.rodape2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel29, Me.rodapeCodigoImpostoSige, Me.ToolStripStatusLabel27, Me.rodapeCodigoImpostoAGT, Me.ToolStripStatusLabel11, Me.rodapeCodigoCategoriaImposto, Me.ToolStripStatusLabel26, Me.rodapeNomeMotivo, Me.ToolStripStatusLabel23, Me.rodapeTaxaImposto, Me.ToolStripStatusLabel4, Me.rodapeCidgoMotivo, Me.ToolStripStatusLabel10, Me.ToolStripStatusLabel3, Me.rodapeDesconto})
        Me.rodape2.Location = New System.Drawing.Point(3, 355)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(916, 22)
        Me.rodape2.TabIndex = 375
        Me.rodape2.Text = "StatusStrip1"
        Me.rodape2.Visible = False
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel29.Text = "Id Imposto: "
        '
        'rodapeCodigoImpostoSige
        '
        Me.rodapeCodigoImpostoSige.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImpostoSige.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoImpostoSige.Name = "rodapeCodigoImpostoSige"
        Me.rodapeCodigoImpostoSige.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoImpostoSige.Text = "Vazio"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel27.Text = "Id Imposto (AGT): "
        '
        'rodapeCodigoImpostoAGT
        '
        Me.rodapeCodigoImpostoAGT.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImpostoAGT.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoImpostoAGT.Name = "rodapeCodigoImpostoAGT"
        Me.rodapeCodigoImpostoAGT.Size = New System.Drawing.Size(29, 17)
        Me.rodapeCodigoImpostoAGT.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel11.Text = "Cat_Imposto: "
        '
        'rodapeCodigoCategoriaImposto
        '
        Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaImposto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
        Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(29, 17)
        Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel26.Text = "Nome mot: "
        '
        'rodapeNomeMotivo
        '
        Me.rodapeNomeMotivo.Name = "rodapeNomeMotivo"
        Me.rodapeNomeMotivo.Size = New System.Drawing.Size(26, 17)
        Me.rodapeNomeMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel23.Text = "  Taxa: "
        '
        'rodapeTaxaImposto
        '
        Me.rodapeTaxaImposto.Name = "rodapeTaxaImposto"
        Me.rodapeTaxaImposto.Size = New System.Drawing.Size(26, 17)
        Me.rodapeTaxaImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel4.Text = "  Cod_Motivo: "
        '
        'rodapeCidgoMotivo
        '
        Me.rodapeCidgoMotivo.Name = "rodapeCidgoMotivo"
        Me.rodapeCidgoMotivo.Size = New System.Drawing.Size(26, 17)
        Me.rodapeCidgoMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel10.Text = "Unidade:"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel3.Text = "Desc:"
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(26, 17)
        Me.rodapeDesconto.Text = "Vazio"
        '
        'rodape3
        '
        Me.TransicaoDetalhes.SetDecoration(Me.rodape3, BunifuAnimatorNS.DecorationType.None)
        Me.rodape3.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel30, Me.rodapePrecoSemDescontoSemIva, Me.ToolStripStatusLabel31, Me.rodapePrecoComDescontoSemIva, Me.ToolStripStatusLabel24, Me.rodapeIVA, Me.ToolStripStatusLabel12, Me.rodapePrecoComDescontoComIva, Me.ToolStripStatusLabel34, Me.rodapeNomeDoImposto, Me.ToolStripStatusLabel5, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel25, Me.rodapeValeIva, Me.ToolStripStatusLabel17, Me.ToolStripStatusLabel18})
        Me.rodape3.Location = New System.Drawing.Point(3, 355)
        Me.rodape3.Name = "rodape3"
        Me.rodape3.Size = New System.Drawing.Size(916, 22)
        Me.rodape3.TabIndex = 374
        Me.rodape3.Text = "StatusStrip1"
        Me.rodape3.Visible = False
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
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel34.Text = "Nome Imposto: "
        '
        'rodapeNomeDoImposto
        '
        Me.rodapeNomeDoImposto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeDoImposto.Name = "rodapeNomeDoImposto"
        Me.rodapeNomeDoImposto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNomeDoImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel5.Text = "Id Cat: "
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoria.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCategoria.Text = "Vazio"
        '
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel25.Text = "Vale IVA: "
        '
        'rodapeValeIva
        '
        Me.rodapeValeIva.Name = "rodapeValeIva"
        Me.rodapeValeIva.Size = New System.Drawing.Size(22, 17)
        Me.rodapeValeIva.Text = "True"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel17.Text = "Categoria: "
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel18.Text = "Vazio"
        '
        'StatusStrip1
        '
        Me.TransicaoDetalhes.SetDecoration(Me.StatusStrip1, BunifuAnimatorNS.DecorationType.None)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoServico, Me.ToolStripStatusLabel6, Me.rodapeCodigoModulo, Me.ToolStripStatusLabel9, Me.rodapeCodigoBasePartida, Me.ToolStripStatusLabel13, Me.rodapeCodigoBaseChegada, Me.ToolStripStatusLabel8, Me.rodapeTaxaRetencao})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 355)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(916, 22)
        Me.StatusStrip1.TabIndex = 193
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel1.Text = "Serviço:"
        '
        'rodapeCodigoServico
        '
        Me.rodapeCodigoServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServico.Name = "rodapeCodigoServico"
        Me.rodapeCodigoServico.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoServico.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel6.Text = "Módulo: "
        '
        'rodapeCodigoModulo
        '
        Me.rodapeCodigoModulo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoModulo.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoModulo.Name = "rodapeCodigoModulo"
        Me.rodapeCodigoModulo.Size = New System.Drawing.Size(21, 17)
        Me.rodapeCodigoModulo.Text = "00"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(77, 17)
        Me.ToolStripStatusLabel9.Text = "Base Partida: "
        '
        'rodapeCodigoBasePartida
        '
        Me.rodapeCodigoBasePartida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoBasePartida.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoBasePartida.Name = "rodapeCodigoBasePartida"
        Me.rodapeCodigoBasePartida.Size = New System.Drawing.Size(21, 17)
        Me.rodapeCodigoBasePartida.Text = "00"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(87, 17)
        Me.ToolStripStatusLabel13.Text = "Base Chegada: "
        '
        'rodapeCodigoBaseChegada
        '
        Me.rodapeCodigoBaseChegada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoBaseChegada.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoBaseChegada.Name = "rodapeCodigoBaseChegada"
        Me.rodapeCodigoBaseChegada.Size = New System.Drawing.Size(21, 17)
        Me.rodapeCodigoBaseChegada.Text = "00"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel8.Text = "Taxa Retenção: "
        '
        'rodapeTaxaRetencao
        '
        Me.rodapeTaxaRetencao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaRetencao.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxaRetencao.Name = "rodapeTaxaRetencao"
        Me.rodapeTaxaRetencao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTaxaRetencao.Text = "Vazio"
        '
        'panelTopo
        '
        Me.panelTopo.BackColor = System.Drawing.Color.White
        Me.panelTopo.Controls.Add(Me.legendaValidacao)
        Me.panelTopo.Controls.Add(Me.botaoEditar)
        Me.panelTopo.Controls.Add(Me.botaoAdicionar)
        Me.TransicaoDetalhes.SetDecoration(Me.panelTopo, BunifuAnimatorNS.DecorationType.None)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(1098, 58)
        Me.panelTopo.TabIndex = 28
        '
        'legendaValidacao
        '
        Me.TransicaoDetalhes.SetDecoration(Me.legendaValidacao, BunifuAnimatorNS.DecorationType.None)
        Me.legendaValidacao.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaValidacao.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacao.ForeColor = System.Drawing.Color.Red
        Me.legendaValidacao.Location = New System.Drawing.Point(480, 0)
        Me.legendaValidacao.Name = "legendaValidacao"
        Me.legendaValidacao.Size = New System.Drawing.Size(618, 58)
        Me.legendaValidacao.TabIndex = 387
        Me.legendaValidacao.Text = "Validação"
        Me.legendaValidacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'botaoEditar
        '
        Me.botaoEditar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TransicaoDetalhes.SetDecoration(Me.botaoEditar, BunifuAnimatorNS.DecorationType.None)
        Me.botaoEditar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoEditar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoEditar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEditar.ForeColor = System.Drawing.Color.Black
        Me.botaoEditar.Image = CType(resources.GetObject("botaoEditar.Image"), System.Drawing.Image)
        Me.botaoEditar.Location = New System.Drawing.Point(141, 7)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(142, 45)
        Me.botaoEditar.TabIndex = 40
        Me.botaoEditar.Text = "Cancelar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TransicaoDetalhes.SetDecoration(Me.botaoAdicionar, BunifuAnimatorNS.DecorationType.None)
        Me.botaoAdicionar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAdicionar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAdicionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAdicionar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionar.ForeColor = System.Drawing.Color.Black
        Me.botaoAdicionar.Image = CType(resources.GetObject("botaoAdicionar.Image"), System.Drawing.Image)
        Me.botaoAdicionar.Location = New System.Drawing.Point(6, 7)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(119, 45)
        Me.botaoAdicionar.TabIndex = 39
        Me.botaoAdicionar.Text = "Salvar"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TransicaoDetalhes
        '
        Me.TransicaoDetalhes.AnimationType = BunifuAnimatorNS.AnimationType.VertSlide
        Me.TransicaoDetalhes.Cursor = Nothing
        Animation1.AnimateOnlyDifferences = True
        Animation1.BlindCoeff = CType(resources.GetObject("Animation1.BlindCoeff"), System.Drawing.PointF)
        Animation1.LeafCoeff = 0!
        Animation1.MaxTime = 1.0!
        Animation1.MinTime = 0!
        Animation1.MosaicCoeff = CType(resources.GetObject("Animation1.MosaicCoeff"), System.Drawing.PointF)
        Animation1.MosaicShift = CType(resources.GetObject("Animation1.MosaicShift"), System.Drawing.PointF)
        Animation1.MosaicSize = 0
        Animation1.Padding = New System.Windows.Forms.Padding(0)
        Animation1.RotateCoeff = 0!
        Animation1.RotateLimit = 0!
        Animation1.ScaleCoeff = CType(resources.GetObject("Animation1.ScaleCoeff"), System.Drawing.PointF)
        Animation1.SlideCoeff = CType(resources.GetObject("Animation1.SlideCoeff"), System.Drawing.PointF)
        Animation1.TimeCoeff = 0!
        Animation1.TransparencyCoeff = 0!
        Me.TransicaoDetalhes.DefaultAnimation = Animation1
        '
        'F02Servicos13
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 467)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.TransicaoDetalhes.SetDecoration(Me, BunifuAnimatorNS.DecorationType.None)
        Me.Name = "F02Servicos13"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Registo de servíços"
        Me.Panel1.ResumeLayout(False)
        Me.PanelCentral.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.botaoAddServico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.panelTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelCentral As System.Windows.Forms.Panel
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents legendaPreco As System.Windows.Forms.Label
    Friend WithEvents legendaMoeda As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents botaoAddServico As System.Windows.Forms.PictureBox
    Friend WithEvents legendaMotivoDeIsencao As System.Windows.Forms.Label
    Friend WithEvents comboMotivoIsencao As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents comboImposto As System.Windows.Forms.ComboBox
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoImpostoSige As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel27 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoImpostoAGT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel26 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCidgoMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel30 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoSemDescontoSemIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoSemIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoComIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel34 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeDoImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents textoPrecoSemIVA As System.Windows.Forms.TextBox
    Friend WithEvents textoGarantia As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents legendataXaDoIva As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServico As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValeIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoDesconto2 As System.Windows.Forms.TextBox
    Friend WithEvents TransicaoDetalhes As BunifuAnimatorNS.BunifuTransition
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoModulo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoBasePartida As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoBaseChegada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents comboCategoriaIPU As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents textoTaxaIPU As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaRetencao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents textoPrecoComIVA As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents legendaValidacao As System.Windows.Forms.Label
End Class
