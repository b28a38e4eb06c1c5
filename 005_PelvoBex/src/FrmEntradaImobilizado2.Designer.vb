<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEntradaImobilizado2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEntradaImobilizado2))
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.contentorCentralDados = New System.Windows.Forms.Panel()
        Me.contentorDadosCustos = New System.Windows.Forms.Panel()
        Me.Rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFornecedor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImobilizado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.contentorDadosTopo = New System.Windows.Forms.Panel()
        Me.botaoAddModelo = New System.Windows.Forms.PictureBox()
        Me.textoCustoDeArmazem = New System.Windows.Forms.TextBox()
        Me.textoQuantidade = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDataExpiracao = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comboFornecedor = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.contentorCentralLegendas = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.legendaPrecoDeCustoTotal = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.legendaPrecoDeCustoUnitario = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.legendaCustoAdicionalTotal = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.legendaCustoAdicionalUintario = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.legendaPrecoDeCompraUnitario = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.legendaPrecoDeCompraTotal = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.contentorTopoDesignacao = New System.Windows.Forms.Panel()
        Me.legendaProduto = New System.Windows.Forms.Label()
        Me.contentorTopoProdutos = New System.Windows.Forms.Panel()
        Me.botaoSalvar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoGravar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemExcluir = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemAddCusto = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.contentorCentralDados.SuspendLayout()
        Me.contentorDadosCustos.SuspendLayout()
        Me.Rodape2.SuspendLayout()
        Me.contentorDadosTopo.SuspendLayout()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorCentralLegendas.SuspendLayout()
        Me.contentorTopo.SuspendLayout()
        Me.contentorTopoDesignacao.SuspendLayout()
        Me.contentorTopoProdutos.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorGeral
        '
        Me.contentorGeral.BackColor = System.Drawing.Color.White
        Me.contentorGeral.Controls.Add(Me.contentorCentral)
        Me.contentorGeral.Controls.Add(Me.contentorTopo)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(763, 372)
        Me.contentorGeral.TabIndex = 0
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.contentorCentralDados)
        Me.contentorCentral.Controls.Add(Me.contentorCentralLegendas)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 51)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(763, 321)
        Me.contentorCentral.TabIndex = 2
        '
        'contentorCentralDados
        '
        Me.contentorCentralDados.Controls.Add(Me.contentorDadosCustos)
        Me.contentorCentralDados.Controls.Add(Me.contentorDadosTopo)
        Me.contentorCentralDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentralDados.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralDados.Name = "contentorCentralDados"
        Me.contentorCentralDados.Size = New System.Drawing.Size(570, 321)
        Me.contentorCentralDados.TabIndex = 2
        '
        'contentorDadosCustos
        '
        Me.contentorDadosCustos.Controls.Add(Me.Rodape2)
        Me.contentorDadosCustos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDadosCustos.Location = New System.Drawing.Point(0, 168)
        Me.contentorDadosCustos.Name = "contentorDadosCustos"
        Me.contentorDadosCustos.Size = New System.Drawing.Size(570, 153)
        Me.contentorDadosCustos.TabIndex = 3
        '
        'Rodape2
        '
        Me.Rodape2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeCodigoFornecedor, Me.ToolStripStatusLabel1, Me.rodapeCodigoImobilizado})
        Me.Rodape2.Location = New System.Drawing.Point(0, 131)
        Me.Rodape2.Name = "Rodape2"
        Me.Rodape2.Size = New System.Drawing.Size(570, 22)
        Me.Rodape2.TabIndex = 393
        Me.Rodape2.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel3.Text = " Fornecedor: "
        '
        'rodapeCodigoFornecedor
        '
        Me.rodapeCodigoFornecedor.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFornecedor.Name = "rodapeCodigoFornecedor"
        Me.rodapeCodigoFornecedor.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoFornecedor.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel1.Text = "Id Prod: "
        '
        'rodapeCodigoImobilizado
        '
        Me.rodapeCodigoImobilizado.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImobilizado.Name = "rodapeCodigoImobilizado"
        Me.rodapeCodigoImobilizado.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoImobilizado.Text = "Vazio"
        '
        'contentorDadosTopo
        '
        Me.contentorDadosTopo.Controls.Add(Me.botaoAddModelo)
        Me.contentorDadosTopo.Controls.Add(Me.textoCustoDeArmazem)
        Me.contentorDadosTopo.Controls.Add(Me.textoQuantidade)
        Me.contentorDadosTopo.Controls.Add(Me.Label1)
        Me.contentorDadosTopo.Controls.Add(Me.Label3)
        Me.contentorDadosTopo.Controls.Add(Me.Label2)
        Me.contentorDadosTopo.Controls.Add(Me.textoDataExpiracao)
        Me.contentorDadosTopo.Controls.Add(Me.Label5)
        Me.contentorDadosTopo.Controls.Add(Me.comboFornecedor)
        Me.contentorDadosTopo.Controls.Add(Me.Label4)
        Me.contentorDadosTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorDadosTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorDadosTopo.Name = "contentorDadosTopo"
        Me.contentorDadosTopo.Size = New System.Drawing.Size(570, 168)
        Me.contentorDadosTopo.TabIndex = 2
        '
        'botaoAddModelo
        '
        Me.botaoAddModelo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddModelo.Image = CType(resources.GetObject("botaoAddModelo.Image"), System.Drawing.Image)
        Me.botaoAddModelo.Location = New System.Drawing.Point(495, 13)
        Me.botaoAddModelo.Name = "botaoAddModelo"
        Me.botaoAddModelo.Size = New System.Drawing.Size(24, 23)
        Me.botaoAddModelo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddModelo.TabIndex = 392
        Me.botaoAddModelo.TabStop = False
        '
        'textoCustoDeArmazem
        '
        Me.textoCustoDeArmazem.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCustoDeArmazem.Location = New System.Drawing.Point(215, 249)
        Me.textoCustoDeArmazem.Name = "textoCustoDeArmazem"
        Me.textoCustoDeArmazem.Size = New System.Drawing.Size(156, 23)
        Me.textoCustoDeArmazem.TabIndex = 389
        Me.textoCustoDeArmazem.Visible = False
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(181, 42)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(156, 23)
        Me.textoQuantidade.TabIndex = 388
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(377, 249)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 23)
        Me.Label1.TabIndex = 379
        Me.Label1.Text = "AOA"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(59, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 23)
        Me.Label3.TabIndex = 378
        Me.Label3.Text = "Custos de armazém:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 23)
        Me.Label2.TabIndex = 376
        Me.Label2.Text = "DATA DA COMPRA:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataExpiracao
        '
        Me.textoDataExpiracao.CalendarFont = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataExpiracao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataExpiracao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataExpiracao.Location = New System.Drawing.Point(181, 71)
        Me.textoDataExpiracao.Name = "textoDataExpiracao"
        Me.textoDataExpiracao.Size = New System.Drawing.Size(156, 23)
        Me.textoDataExpiracao.TabIndex = 375
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 23)
        Me.Label5.TabIndex = 373
        Me.Label5.Text = "Quantidade:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboFornecedor
        '
        Me.comboFornecedor.BackColor = System.Drawing.SystemColors.Info
        Me.comboFornecedor.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboFornecedor.FormattingEnabled = True
        Me.comboFornecedor.Location = New System.Drawing.Point(181, 13)
        Me.comboFornecedor.Name = "comboFornecedor"
        Me.comboFornecedor.Size = New System.Drawing.Size(308, 23)
        Me.comboFornecedor.TabIndex = 366
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 23)
        Me.Label4.TabIndex = 367
        Me.Label4.Text = "Nome do Fornecedor:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorCentralLegendas
        '
        Me.contentorCentralLegendas.BackColor = System.Drawing.Color.Transparent
        Me.contentorCentralLegendas.Controls.Add(Me.Label8)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaPrecoDeCustoTotal)
        Me.contentorCentralLegendas.Controls.Add(Me.Label12)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaPrecoDeCustoUnitario)
        Me.contentorCentralLegendas.Controls.Add(Me.Label18)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaCustoAdicionalTotal)
        Me.contentorCentralLegendas.Controls.Add(Me.Label13)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaCustoAdicionalUintario)
        Me.contentorCentralLegendas.Controls.Add(Me.Label10)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaPrecoDeCompraUnitario)
        Me.contentorCentralLegendas.Controls.Add(Me.Label15)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaPrecoDeCompraTotal)
        Me.contentorCentralLegendas.Controls.Add(Me.Label16)
        Me.contentorCentralLegendas.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorCentralLegendas.Location = New System.Drawing.Point(570, 0)
        Me.contentorCentralLegendas.Name = "contentorCentralLegendas"
        Me.contentorCentralLegendas.Size = New System.Drawing.Size(193, 321)
        Me.contentorCentralLegendas.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(193, 27)
        Me.Label8.TabIndex = 394
        Me.Label8.Text = "DETALHE DE PREÇOS"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoDeCustoTotal
        '
        Me.legendaPrecoDeCustoTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaPrecoDeCustoTotal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDeCustoTotal.ForeColor = System.Drawing.Color.Red
        Me.legendaPrecoDeCustoTotal.Location = New System.Drawing.Point(7, 252)
        Me.legendaPrecoDeCustoTotal.Name = "legendaPrecoDeCustoTotal"
        Me.legendaPrecoDeCustoTotal.Size = New System.Drawing.Size(175, 16)
        Me.legendaPrecoDeCustoTotal.TabIndex = 393
        Me.legendaPrecoDeCustoTotal.Text = "Vazio"
        Me.legendaPrecoDeCustoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 234)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(174, 15)
        Me.Label12.TabIndex = 392
        Me.Label12.Text = "PREÇO TOTAL DE CUSTO"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoDeCustoUnitario
        '
        Me.legendaPrecoDeCustoUnitario.BackColor = System.Drawing.Color.Transparent
        Me.legendaPrecoDeCustoUnitario.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDeCustoUnitario.ForeColor = System.Drawing.Color.Red
        Me.legendaPrecoDeCustoUnitario.Location = New System.Drawing.Point(7, 211)
        Me.legendaPrecoDeCustoUnitario.Name = "legendaPrecoDeCustoUnitario"
        Me.legendaPrecoDeCustoUnitario.Size = New System.Drawing.Size(175, 16)
        Me.legendaPrecoDeCustoUnitario.TabIndex = 391
        Me.legendaPrecoDeCustoUnitario.Text = "Vazio"
        Me.legendaPrecoDeCustoUnitario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 194)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(174, 15)
        Me.Label18.TabIndex = 390
        Me.Label18.Text = "PREÇO UNITÁRIODE CUSTO"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaCustoAdicionalTotal
        '
        Me.legendaCustoAdicionalTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaCustoAdicionalTotal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCustoAdicionalTotal.ForeColor = System.Drawing.Color.Red
        Me.legendaCustoAdicionalTotal.Location = New System.Drawing.Point(8, 171)
        Me.legendaCustoAdicionalTotal.Name = "legendaCustoAdicionalTotal"
        Me.legendaCustoAdicionalTotal.Size = New System.Drawing.Size(174, 16)
        Me.legendaCustoAdicionalTotal.TabIndex = 389
        Me.legendaCustoAdicionalTotal.Text = "Vazio"
        Me.legendaCustoAdicionalTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 153)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(173, 15)
        Me.Label13.TabIndex = 388
        Me.Label13.Text = "OUTROS CUSTOS (TOTAL)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaCustoAdicionalUintario
        '
        Me.legendaCustoAdicionalUintario.BackColor = System.Drawing.Color.Transparent
        Me.legendaCustoAdicionalUintario.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCustoAdicionalUintario.ForeColor = System.Drawing.Color.Red
        Me.legendaCustoAdicionalUintario.Location = New System.Drawing.Point(8, 131)
        Me.legendaCustoAdicionalUintario.Name = "legendaCustoAdicionalUintario"
        Me.legendaCustoAdicionalUintario.Size = New System.Drawing.Size(174, 16)
        Me.legendaCustoAdicionalUintario.TabIndex = 387
        Me.legendaCustoAdicionalUintario.Text = "Vazio"
        Me.legendaCustoAdicionalUintario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(173, 15)
        Me.Label10.TabIndex = 386
        Me.Label10.Text = "OUTROS CUSTOS (UNIT.)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoDeCompraUnitario
        '
        Me.legendaPrecoDeCompraUnitario.BackColor = System.Drawing.Color.Transparent
        Me.legendaPrecoDeCompraUnitario.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDeCompraUnitario.ForeColor = System.Drawing.Color.Red
        Me.legendaPrecoDeCompraUnitario.Location = New System.Drawing.Point(8, 91)
        Me.legendaPrecoDeCompraUnitario.Name = "legendaPrecoDeCompraUnitario"
        Me.legendaPrecoDeCompraUnitario.Size = New System.Drawing.Size(174, 16)
        Me.legendaPrecoDeCompraUnitario.TabIndex = 385
        Me.legendaPrecoDeCompraUnitario.Text = "Vazio"
        Me.legendaPrecoDeCompraUnitario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(7, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(176, 15)
        Me.Label15.TabIndex = 384
        Me.Label15.Text = "PREÇO UNITÁRIO DE COMPRA"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoDeCompraTotal
        '
        Me.legendaPrecoDeCompraTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaPrecoDeCompraTotal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDeCompraTotal.ForeColor = System.Drawing.Color.Red
        Me.legendaPrecoDeCompraTotal.Location = New System.Drawing.Point(6, 49)
        Me.legendaPrecoDeCompraTotal.Name = "legendaPrecoDeCompraTotal"
        Me.legendaPrecoDeCompraTotal.Size = New System.Drawing.Size(176, 16)
        Me.legendaPrecoDeCompraTotal.TabIndex = 383
        Me.legendaPrecoDeCompraTotal.Text = "Vazio"
        Me.legendaPrecoDeCompraTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(176, 15)
        Me.Label16.TabIndex = 382
        Me.Label16.Text = "PREÇO TOTAL DE COMPRA"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorTopo
        '
        Me.contentorTopo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.contentorTopo.Controls.Add(Me.contentorTopoDesignacao)
        Me.contentorTopo.Controls.Add(Me.contentorTopoProdutos)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(763, 51)
        Me.contentorTopo.TabIndex = 1
        '
        'contentorTopoDesignacao
        '
        Me.contentorTopoDesignacao.Controls.Add(Me.legendaProduto)
        Me.contentorTopoDesignacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorTopoDesignacao.Location = New System.Drawing.Point(234, 0)
        Me.contentorTopoDesignacao.Name = "contentorTopoDesignacao"
        Me.contentorTopoDesignacao.Size = New System.Drawing.Size(529, 51)
        Me.contentorTopoDesignacao.TabIndex = 1
        '
        'legendaProduto
        '
        Me.legendaProduto.BackColor = System.Drawing.Color.Transparent
        Me.legendaProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaProduto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaProduto.ForeColor = System.Drawing.Color.Blue
        Me.legendaProduto.Location = New System.Drawing.Point(0, 0)
        Me.legendaProduto.Name = "legendaProduto"
        Me.legendaProduto.Size = New System.Drawing.Size(529, 51)
        Me.legendaProduto.TabIndex = 374
        Me.legendaProduto.Text = "Nome do produto"
        Me.legendaProduto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorTopoProdutos
        '
        Me.contentorTopoProdutos.Controls.Add(Me.botaoSalvar)
        Me.contentorTopoProdutos.Controls.Add(Me.botaoGravar)
        Me.contentorTopoProdutos.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorTopoProdutos.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopoProdutos.Name = "contentorTopoProdutos"
        Me.contentorTopoProdutos.Size = New System.Drawing.Size(234, 51)
        Me.contentorTopoProdutos.TabIndex = 0
        '
        'botaoSalvar
        '
        Me.botaoSalvar.ActiveBorderThickness = 1
        Me.botaoSalvar.ActiveCornerRadius = 20
        Me.botaoSalvar.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoSalvar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSalvar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoSalvar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.botaoSalvar.BackgroundImage = CType(resources.GetObject("botaoSalvar.BackgroundImage"), System.Drawing.Image)
        Me.botaoSalvar.ButtonText = "Cancelar"
        Me.botaoSalvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSalvar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSalvar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.IdleBorderThickness = 1
        Me.botaoSalvar.IdleCornerRadius = 20
        Me.botaoSalvar.IdleFillColor = System.Drawing.Color.White
        Me.botaoSalvar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoSalvar.IdleLineColor = System.Drawing.Color.Red
        Me.botaoSalvar.Location = New System.Drawing.Point(6, 5)
        Me.botaoSalvar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.botaoSalvar.Name = "botaoSalvar"
        Me.botaoSalvar.Size = New System.Drawing.Size(91, 35)
        Me.botaoSalvar.TabIndex = 368
        Me.botaoSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoGravar
        '
        Me.botaoGravar.ActiveBorderThickness = 1
        Me.botaoGravar.ActiveCornerRadius = 20
        Me.botaoGravar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGravar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.botaoGravar.BackgroundImage = CType(resources.GetObject("botaoGravar.BackgroundImage"), System.Drawing.Image)
        Me.botaoGravar.ButtonText = "Gravar"
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleBorderThickness = 1
        Me.botaoGravar.IdleCornerRadius = 20
        Me.botaoGravar.IdleFillColor = System.Drawing.Color.White
        Me.botaoGravar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.Location = New System.Drawing.Point(119, 5)
        Me.botaoGravar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(95, 35)
        Me.botaoGravar.TabIndex = 369
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemExcluir, Me.itemAddCusto})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(213, 56)
        '
        'itemExcluir
        '
        Me.itemExcluir.Name = "itemExcluir"
        Me.itemExcluir.Size = New System.Drawing.Size(212, 26)
        Me.itemExcluir.Text = "Excluir este custo"
        '
        'itemAddCusto
        '
        Me.itemAddCusto.Name = "itemAddCusto"
        Me.itemAddCusto.Size = New System.Drawing.Size(212, 26)
        Me.itemAddCusto.Text = "Add novo custo"
        '
        'FrmEntradaImobilizado2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 372)
        Me.ControlBox = False
        Me.Controls.Add(Me.contentorGeral)
        Me.Name = "FrmEntradaImobilizado2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de estoque"
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentralDados.ResumeLayout(False)
        Me.contentorDadosCustos.ResumeLayout(False)
        Me.contentorDadosCustos.PerformLayout()
        Me.Rodape2.ResumeLayout(False)
        Me.Rodape2.PerformLayout()
        Me.contentorDadosTopo.ResumeLayout(False)
        Me.contentorDadosTopo.PerformLayout()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorCentralLegendas.ResumeLayout(False)
        Me.contentorTopo.ResumeLayout(False)
        Me.contentorTopoDesignacao.ResumeLayout(False)
        Me.contentorTopoProdutos.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentral As System.Windows.Forms.Panel
    Friend WithEvents contentorTopo As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralDados As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralLegendas As System.Windows.Forms.Panel
    Friend WithEvents contentorDadosTopo As System.Windows.Forms.Panel
    Friend WithEvents contentorTopoDesignacao As System.Windows.Forms.Panel
    Friend WithEvents contentorTopoProdutos As System.Windows.Forms.Panel
    Friend WithEvents comboFornecedor As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoDataExpiracao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemExcluir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemAddCusto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSalvar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoGravar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaPrecoDeCompraTotal As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoDeCompraUnitario As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents legendaCustoAdicionalUintario As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents legendaCustoAdicionalTotal As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoDeCustoUnitario As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoDeCustoTotal As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents legendaProduto As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoCustoDeArmazem As System.Windows.Forms.TextBox
    Friend WithEvents textoQuantidade As System.Windows.Forms.TextBox
    Friend WithEvents botaoAddModelo As System.Windows.Forms.PictureBox
    Friend WithEvents contentorDadosCustos As System.Windows.Forms.Panel
    Friend WithEvents Rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFornecedor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoImobilizado As System.Windows.Forms.ToolStripStatusLabel
End Class
