<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02ServicosEdicaoNaVenda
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
        Dim Animation2 As BunifuAnimatorNS.Animation = New BunifuAnimatorNS.Animation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F02ServicosEdicaoNaVenda))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelCentral = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.textoQuantidade = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.legendaIVA = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoItem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeQuantidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoPrecoSemIvaComDesconto = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoPrecoComIVA = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.Label()
        Me.comboImposto = New System.Windows.Forms.Label()
        Me.textoDesconto2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoPrecoSemIVA = New System.Windows.Forms.TextBox()
        Me.rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel30 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoSemDescontoSemIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoSemIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.legendaPreco = New System.Windows.Forms.Label()
        Me.legendaMoeda = New System.Windows.Forms.Label()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TransicaoDetalhes = New BunifuAnimatorNS.BunifuTransition(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel1.SuspendLayout()
        Me.PanelCentral.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.panelTopo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelCentral)
        Me.Panel1.Controls.Add(Me.panelTopo)
        Me.TransicaoDetalhes.SetDecoration(Me.Panel1, BunifuAnimatorNS.DecorationType.None)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(441, 321)
        Me.Panel1.TabIndex = 0
        '
        'PanelCentral
        '
        Me.PanelCentral.BackColor = System.Drawing.Color.White
        Me.PanelCentral.Controls.Add(Me.Panel3)
        Me.TransicaoDetalhes.SetDecoration(Me.PanelCentral, BunifuAnimatorNS.DecorationType.None)
        Me.PanelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCentral.Location = New System.Drawing.Point(0, 0)
        Me.PanelCentral.Name = "PanelCentral"
        Me.PanelCentral.Size = New System.Drawing.Size(441, 280)
        Me.PanelCentral.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.TransicaoDetalhes.SetDecoration(Me.Panel3, BunifuAnimatorNS.DecorationType.None)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(441, 280)
        Me.Panel3.TabIndex = 29
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.textoQuantidade)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.legendaIVA)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.rodape1)
        Me.GroupBox3.Controls.Add(Me.textoPrecoSemIvaComDesconto)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.textoPrecoComIVA)
        Me.GroupBox3.Controls.Add(Me.textoDesignacao)
        Me.GroupBox3.Controls.Add(Me.comboImposto)
        Me.GroupBox3.Controls.Add(Me.textoDesconto2)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.textoPrecoSemIVA)
        Me.GroupBox3.Controls.Add(Me.rodape3)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.legendaPreco)
        Me.GroupBox3.Controls.Add(Me.legendaMoeda)
        Me.GroupBox3.Controls.Add(Me.ShapeContainer1)
        Me.TransicaoDetalhes.SetDecoration(Me.GroupBox3, BunifuAnimatorNS.DecorationType.None)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(441, 280)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Informações gerais"
        '
        'textoQuantidade
        '
        Me.TransicaoDetalhes.SetDecoration(Me.textoQuantidade, BunifuAnimatorNS.DecorationType.None)
        Me.textoQuantidade.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(177, 117)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(172, 23)
        Me.textoQuantidade.TabIndex = 397
        Me.textoQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label1, BunifuAnimatorNS.DecorationType.None)
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 23)
        Me.Label1.TabIndex = 395
        Me.Label1.Text = "Quantidade:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaIVA
        '
        Me.legendaIVA.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.legendaIVA, BunifuAnimatorNS.DecorationType.None)
        Me.legendaIVA.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIVA.Location = New System.Drawing.Point(176, 206)
        Me.legendaIVA.Name = "legendaIVA"
        Me.legendaIVA.Size = New System.Drawing.Size(253, 21)
        Me.legendaIVA.TabIndex = 394
        Me.legendaIVA.Text = "00,00"
        Me.legendaIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label3, BunifuAnimatorNS.DecorationType.None)
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(166, 21)
        Me.Label3.TabIndex = 393
        Me.Label3.Text = "IVA:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rodape1
        '
        Me.TransicaoDetalhes.SetDecoration(Me.rodape1, BunifuAnimatorNS.DecorationType.None)
        Me.rodape1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.rodapeCodigoServico, Me.ToolStripStatusLabel5, Me.rodapeCodigoVenda, Me.ToolStripStatusLabel1, Me.rodapeCodigoItem, Me.ToolStripStatusLabel4, Me.rodapeEhProforma, Me.ToolStripStatusLabel2, Me.rodapeQuantidade})
        Me.rodape1.Location = New System.Drawing.Point(3, 335)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(426, 22)
        Me.rodape1.TabIndex = 392
        Me.rodape1.Text = "StatusStrip1"
        Me.rodape1.Visible = False
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel7.Text = "Serviço: "
        '
        'rodapeCodigoServico
        '
        Me.rodapeCodigoServico.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServico.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoServico.Name = "rodapeCodigoServico"
        Me.rodapeCodigoServico.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoServico.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel5.Text = "Venda: "
        '
        'rodapeCodigoVenda
        '
        Me.rodapeCodigoVenda.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoVenda.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoVenda.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel1.Text = "Item: "
        '
        'rodapeCodigoItem
        '
        Me.rodapeCodigoItem.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoItem.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoItem.Name = "rodapeCodigoItem"
        Me.rodapeCodigoItem.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoItem.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel4.Text = "É proforma: "
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(35, 17)
        Me.rodapeEhProforma.Text = "False"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(21, 17)
        Me.ToolStripStatusLabel2.Text = "QT: "
        '
        'rodapeQuantidade
        '
        Me.rodapeQuantidade.Name = "rodapeQuantidade"
        Me.rodapeQuantidade.Size = New System.Drawing.Size(10, 17)
        Me.rodapeQuantidade.Text = "0"
        '
        'textoPrecoSemIvaComDesconto
        '
        Me.textoPrecoSemIvaComDesconto.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.textoPrecoSemIvaComDesconto, BunifuAnimatorNS.DecorationType.None)
        Me.textoPrecoSemIvaComDesconto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoSemIvaComDesconto.Location = New System.Drawing.Point(176, 156)
        Me.textoPrecoSemIvaComDesconto.Name = "textoPrecoSemIvaComDesconto"
        Me.textoPrecoSemIvaComDesconto.Size = New System.Drawing.Size(253, 21)
        Me.textoPrecoSemIvaComDesconto.TabIndex = 391
        Me.textoPrecoSemIvaComDesconto.Text = "00,00"
        Me.textoPrecoSemIvaComDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label2, BunifuAnimatorNS.DecorationType.None)
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(166, 21)
        Me.Label2.TabIndex = 390
        Me.Label2.Text = "Preço de venda:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPrecoComIVA
        '
        Me.textoPrecoComIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TransicaoDetalhes.SetDecoration(Me.textoPrecoComIVA, BunifuAnimatorNS.DecorationType.None)
        Me.textoPrecoComIVA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.textoPrecoComIVA.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoComIVA.ForeColor = System.Drawing.Color.White
        Me.textoPrecoComIVA.Location = New System.Drawing.Point(3, 236)
        Me.textoPrecoComIVA.Name = "textoPrecoComIVA"
        Me.textoPrecoComIVA.Size = New System.Drawing.Size(435, 41)
        Me.textoPrecoComIVA.TabIndex = 389
        Me.textoPrecoComIVA.Text = "00,00"
        Me.textoPrecoComIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDesignacao
        '
        Me.textoDesignacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TransicaoDetalhes.SetDecoration(Me.textoDesignacao, BunifuAnimatorNS.DecorationType.None)
        Me.textoDesignacao.Dock = System.Windows.Forms.DockStyle.Top
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.ForeColor = System.Drawing.Color.White
        Me.textoDesignacao.Location = New System.Drawing.Point(3, 17)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(435, 32)
        Me.textoDesignacao.TabIndex = 388
        Me.textoDesignacao.Text = "Designação do serviço"
        Me.textoDesignacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboImposto
        '
        Me.comboImposto.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.comboImposto, BunifuAnimatorNS.DecorationType.None)
        Me.comboImposto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboImposto.Location = New System.Drawing.Point(176, 181)
        Me.comboImposto.Name = "comboImposto"
        Me.comboImposto.Size = New System.Drawing.Size(253, 21)
        Me.comboImposto.TabIndex = 387
        Me.comboImposto.Text = "Tipo de Imposto:"
        Me.comboImposto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDesconto2
        '
        Me.TransicaoDetalhes.SetDecoration(Me.textoDesconto2, BunifuAnimatorNS.DecorationType.None)
        Me.textoDesconto2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesconto2.Location = New System.Drawing.Point(176, 88)
        Me.textoDesconto2.Name = "textoDesconto2"
        Me.textoDesconto2.Size = New System.Drawing.Size(173, 23)
        Me.textoDesconto2.TabIndex = 385
        Me.textoDesconto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label5, BunifuAnimatorNS.DecorationType.None)
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(167, 23)
        Me.Label5.TabIndex = 381
        Me.Label5.Text = "Desconto Comercial:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label6, BunifuAnimatorNS.DecorationType.None)
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(356, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 23)
        Me.Label6.TabIndex = 382
        Me.Label6.Text = "AOA"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoPrecoSemIVA
        '
        Me.TransicaoDetalhes.SetDecoration(Me.textoPrecoSemIVA, BunifuAnimatorNS.DecorationType.None)
        Me.textoPrecoSemIVA.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoSemIVA.Location = New System.Drawing.Point(176, 59)
        Me.textoPrecoSemIVA.Name = "textoPrecoSemIVA"
        Me.textoPrecoSemIVA.Size = New System.Drawing.Size(173, 23)
        Me.textoPrecoSemIVA.TabIndex = 377
        Me.textoPrecoSemIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rodape3
        '
        Me.TransicaoDetalhes.SetDecoration(Me.rodape3, BunifuAnimatorNS.DecorationType.None)
        Me.rodape3.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel30, Me.rodapePrecoSemDescontoSemIva, Me.ToolStripStatusLabel3, Me.rodapeDesconto, Me.ToolStripStatusLabel31, Me.rodapePrecoComDescontoSemIva, Me.ToolStripStatusLabel23, Me.rodapeTaxaImposto, Me.ToolStripStatusLabel24, Me.rodapeIVA, Me.ToolStripStatusLabel12, Me.rodapePrecoComDescontoComIva})
        Me.rodape3.Location = New System.Drawing.Point(3, 271)
        Me.rodape3.Name = "rodape3"
        Me.rodape3.Size = New System.Drawing.Size(426, 22)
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
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel3.Text = "Desc:"
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDesconto.ForeColor = System.Drawing.Color.Red
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeDesconto.Text = "Vazio"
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
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel23.Text = "  Taxa: "
        '
        'rodapeTaxaImposto
        '
        Me.rodapeTaxaImposto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxaImposto.Name = "rodapeTaxaImposto"
        Me.rodapeTaxaImposto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTaxaImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(23, 17)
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
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label23, BunifuAnimatorNS.DecorationType.None)
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(4, 181)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(167, 21)
        Me.Label23.TabIndex = 369
        Me.Label23.Text = "Tipo de Imposto:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaPreco
        '
        Me.legendaPreco.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.legendaPreco, BunifuAnimatorNS.DecorationType.None)
        Me.legendaPreco.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPreco.Location = New System.Drawing.Point(4, 59)
        Me.legendaPreco.Name = "legendaPreco"
        Me.legendaPreco.Size = New System.Drawing.Size(166, 23)
        Me.legendaPreco.TabIndex = 281
        Me.legendaPreco.Text = "Preço do servíço:"
        Me.legendaPreco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaMoeda
        '
        Me.legendaMoeda.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.legendaMoeda, BunifuAnimatorNS.DecorationType.None)
        Me.legendaMoeda.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMoeda.Location = New System.Drawing.Point(355, 60)
        Me.legendaMoeda.Name = "legendaMoeda"
        Me.legendaMoeda.Size = New System.Drawing.Size(73, 23)
        Me.legendaMoeda.TabIndex = 282
        Me.legendaMoeda.Text = "AOA"
        Me.legendaMoeda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelTopo
        '
        Me.panelTopo.Controls.Add(Me.GroupBox1)
        Me.TransicaoDetalhes.SetDecoration(Me.panelTopo, BunifuAnimatorNS.DecorationType.None)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelTopo.Location = New System.Drawing.Point(0, 280)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(441, 41)
        Me.panelTopo.TabIndex = 28
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.botaoEditar)
        Me.GroupBox1.Controls.Add(Me.botaoAdicionar)
        Me.TransicaoDetalhes.SetDecoration(Me.GroupBox1, BunifuAnimatorNS.DecorationType.None)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(441, 41)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'botaoEditar
        '
        Me.botaoEditar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TransicaoDetalhes.SetDecoration(Me.botaoEditar, BunifuAnimatorNS.DecorationType.None)
        Me.botaoEditar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoEditar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoEditar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEditar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoEditar.Image = CType(resources.GetObject("botaoEditar.Image"), System.Drawing.Image)
        Me.botaoEditar.Location = New System.Drawing.Point(104, 8)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(117, 31)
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
        Me.botaoAdicionar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAdicionar.Image = CType(resources.GetObject("botaoAdicionar.Image"), System.Drawing.Image)
        Me.botaoAdicionar.Location = New System.Drawing.Point(254, 8)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(95, 31)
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
        Animation2.AnimateOnlyDifferences = True
        Animation2.BlindCoeff = CType(resources.GetObject("Animation2.BlindCoeff"), System.Drawing.PointF)
        Animation2.LeafCoeff = 0!
        Animation2.MaxTime = 1.0!
        Animation2.MinTime = 0!
        Animation2.MosaicCoeff = CType(resources.GetObject("Animation2.MosaicCoeff"), System.Drawing.PointF)
        Animation2.MosaicShift = CType(resources.GetObject("Animation2.MosaicShift"), System.Drawing.PointF)
        Animation2.MosaicSize = 0
        Animation2.Padding = New System.Windows.Forms.Padding(0)
        Animation2.RotateCoeff = 0!
        Animation2.RotateLimit = 0!
        Animation2.ScaleCoeff = CType(resources.GetObject("Animation2.ScaleCoeff"), System.Drawing.PointF)
        Animation2.SlideCoeff = CType(resources.GetObject("Animation2.SlideCoeff"), System.Drawing.PointF)
        Animation2.TimeCoeff = 0!
        Animation2.TransparencyCoeff = 0!
        Me.TransicaoDetalhes.DefaultAnimation = Animation2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.TransicaoDetalhes.SetDecoration(Me.Label4, BunifuAnimatorNS.DecorationType.None)
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(356, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 23)
        Me.Label4.TabIndex = 398
        Me.Label4.Text = "Unidades"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapeContainer1
        '
        Me.TransicaoDetalhes.SetDecoration(Me.ShapeContainer1, BunifuAnimatorNS.DecorationType.None)
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 17)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(435, 260)
        Me.ShapeContainer1.TabIndex = 399
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 3
        Me.LineShape1.X2 = 418
        Me.LineShape1.Y1 = 130
        Me.LineShape1.Y2 = 130
        '
        'F02ServicosEdicaoNaVenda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 321)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.TransicaoDetalhes.SetDecoration(Me, BunifuAnimatorNS.DecorationType.None)
        Me.Name = "F02ServicosEdicaoNaVenda"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Editando o preço do serviço"
        Me.Panel1.ResumeLayout(False)
        Me.PanelCentral.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.panelTopo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelCentral As System.Windows.Forms.Panel
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TransicaoDetalhes As BunifuAnimatorNS.BunifuTransition
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents legendaPreco As System.Windows.Forms.Label
    Friend WithEvents legendaMoeda As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents rodape3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel30 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoSemDescontoSemIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoSemIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoComIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoPrecoSemIVA As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoDesconto2 As System.Windows.Forms.TextBox
    Friend WithEvents comboImposto As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoPrecoComIVA As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoPrecoSemIvaComDesconto As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoItem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServico As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaIVA As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeQuantidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoQuantidade As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape

End Class
