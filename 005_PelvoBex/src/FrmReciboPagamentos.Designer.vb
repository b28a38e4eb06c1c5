Partial Class FrmReciboPagamentos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReciboPagamentos))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelGeralCentro = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comboMoeda = New System.Windows.Forms.ComboBox()
        Me.legendaInformacao = New System.Windows.Forms.Label()
        Me.legendaValorResidual = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaValorLiquido = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.legendaDescontoTotal = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.legendaValorTotal = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.legendaNumeroDeFacturas = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaNome = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panelEsquerda = New System.Windows.Forms.Panel()
        Me.PanelMultiplosPagamentos = New System.Windows.Forms.Panel()
        Me.TabelaPagamentos = New System.Windows.Forms.DataGridView()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panelEsquerda3 = New System.Windows.Forms.Panel()
        Me.ComboFormaDePagamento = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.panelEsquerda2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaValorLiquido2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoDefinirValor = New System.Windows.Forms.LinkLabel()
        Me.comboPercentagem = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.RODAPE6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel61 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFormasDePagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RODAPE5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorKilapi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorDaParcela = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorApagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorResidual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNome = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIF = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefone = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeanoFiscal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel55 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMoeda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel56 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaCambio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoRecibo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel38 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel46 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSerie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhPadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVendaAGT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape0 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel51 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel52 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeContaFormaPagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoForma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipoActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoAdicionarFactura = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoExcluirFactura = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoEfectuarDesconto = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoDesconto = New System.Windows.Forms.Button()
        Me.botaoConfirmarSo = New System.Windows.Forms.Button()
        Me.botaoAnular = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout
        Me.panelGeral.SuspendLayout
        Me.panelGeralCentro.SuspendLayout
        Me.panelEsquerda.SuspendLayout
        Me.PanelMultiplosPagamentos.SuspendLayout
        CType(Me.TabelaPagamentos,System.ComponentModel.ISupportInitialize).BeginInit
        Me.panelEsquerda3.SuspendLayout
        Me.panelEsquerda2.SuspendLayout
        Me.Panel4.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.panelTopo.SuspendLayout
        Me.RODAPE6.SuspendLayout
        Me.RODAPE5.SuspendLayout
        Me.rodape2.SuspendLayout
        Me.Rodape1.SuspendLayout
        Me.Rodape0.SuspendLayout
        CType(Me.Tabela,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ContextMenuStrip1.SuspendLayout
        Me.panelRodape.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.SuspendLayout
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.panelGeral)
        Me.Panel1.Controls.Add(Me.panelTopo)
        Me.Panel1.Controls.Add(Me.panelRodape)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(714, 460)
        Me.Panel1.TabIndex = 0
        '
        'panelGeral
        '
        Me.panelGeral.Controls.Add(Me.panelGeralCentro)
        Me.panelGeral.Controls.Add(Me.panelEsquerda)
        Me.panelGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGeral.Location = New System.Drawing.Point(0, 213)
        Me.panelGeral.Name = "panelGeral"
        Me.panelGeral.Size = New System.Drawing.Size(714, 247)
        Me.panelGeral.TabIndex = 2
        '
        'panelGeralCentro
        '
        Me.panelGeralCentro.BackColor = System.Drawing.Color.White
        Me.panelGeralCentro.Controls.Add(Me.Label7)
        Me.panelGeralCentro.Controls.Add(Me.comboMoeda)
        Me.panelGeralCentro.Controls.Add(Me.legendaInformacao)
        Me.panelGeralCentro.Controls.Add(Me.legendaValorResidual)
        Me.panelGeralCentro.Controls.Add(Me.Label4)
        Me.panelGeralCentro.Controls.Add(Me.legendaValorLiquido)
        Me.panelGeralCentro.Controls.Add(Me.Label10)
        Me.panelGeralCentro.Controls.Add(Me.legendaDescontoTotal)
        Me.panelGeralCentro.Controls.Add(Me.Label8)
        Me.panelGeralCentro.Controls.Add(Me.legendaValorTotal)
        Me.panelGeralCentro.Controls.Add(Me.Label6)
        Me.panelGeralCentro.Controls.Add(Me.legendaNumeroDeFacturas)
        Me.panelGeralCentro.Controls.Add(Me.Label3)
        Me.panelGeralCentro.Controls.Add(Me.legendaNome)
        Me.panelGeralCentro.Controls.Add(Me.Label1)
        Me.panelGeralCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGeralCentro.Location = New System.Drawing.Point(0, 0)
        Me.panelGeralCentro.Name = "panelGeralCentro"
        Me.panelGeralCentro.Size = New System.Drawing.Size(339, 247)
        Me.panelGeralCentro.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 21)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "Moeda:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMoeda
        '
        Me.comboMoeda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.comboMoeda.FormattingEnabled = true
        Me.comboMoeda.Location = New System.Drawing.Point(160, 183)
        Me.comboMoeda.Name = "comboMoeda"
        Me.comboMoeda.Size = New System.Drawing.Size(138, 24)
        Me.comboMoeda.TabIndex = 138
        '
        'legendaInformacao
        '
        Me.legendaInformacao.BackColor = System.Drawing.Color.White
        Me.legendaInformacao.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaInformacao.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendaInformacao.ForeColor = System.Drawing.Color.Red
        Me.legendaInformacao.Location = New System.Drawing.Point(0, 216)
        Me.legendaInformacao.Name = "legendaInformacao"
        Me.legendaInformacao.Size = New System.Drawing.Size(339, 31)
        Me.legendaInformacao.TabIndex = 137
        Me.legendaInformacao.Text = "Vazio"
        Me.legendaInformacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaInformacao.Visible = false
        '
        'legendaValorResidual
        '
        Me.legendaValorResidual.BackColor = System.Drawing.Color.Transparent
        Me.legendaValorResidual.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendaValorResidual.Location = New System.Drawing.Point(157, 150)
        Me.legendaValorResidual.Name = "legendaValorResidual"
        Me.legendaValorResidual.Size = New System.Drawing.Size(142, 18)
        Me.legendaValorResidual.TabIndex = 136
        Me.legendaValorResidual.Text = "Vazio"
        Me.legendaValorResidual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 18)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "Valor residual:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValorLiquido
        '
        Me.legendaValorLiquido.BackColor = System.Drawing.Color.Transparent
        Me.legendaValorLiquido.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendaValorLiquido.ForeColor = System.Drawing.Color.Blue
        Me.legendaValorLiquido.Location = New System.Drawing.Point(157, 126)
        Me.legendaValorLiquido.Name = "legendaValorLiquido"
        Me.legendaValorLiquido.Size = New System.Drawing.Size(142, 21)
        Me.legendaValorLiquido.TabIndex = 131
        Me.legendaValorLiquido.Text = "Vazio"
        Me.legendaValorLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 21)
        Me.Label10.TabIndex = 130
        Me.Label10.Text = "VALOR À LIQUIDAR:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaDescontoTotal
        '
        Me.legendaDescontoTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaDescontoTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendaDescontoTotal.Location = New System.Drawing.Point(157, 104)
        Me.legendaDescontoTotal.Name = "legendaDescontoTotal"
        Me.legendaDescontoTotal.Size = New System.Drawing.Size(142, 18)
        Me.legendaDescontoTotal.TabIndex = 129
        Me.legendaDescontoTotal.Text = "Vazio"
        Me.legendaDescontoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 20)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "Desconto total:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValorTotal
        '
        Me.legendaValorTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaValorTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendaValorTotal.Location = New System.Drawing.Point(157, 83)
        Me.legendaValorTotal.Name = "legendaValorTotal"
        Me.legendaValorTotal.Size = New System.Drawing.Size(142, 18)
        Me.legendaValorTotal.TabIndex = 127
        Me.legendaValorTotal.Text = "Vazio"
        Me.legendaValorTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 18)
        Me.Label6.TabIndex = 126
        Me.Label6.Text = "Valor total:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNumeroDeFacturas
        '
        Me.legendaNumeroDeFacturas.BackColor = System.Drawing.Color.Transparent
        Me.legendaNumeroDeFacturas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendaNumeroDeFacturas.Location = New System.Drawing.Point(157, 62)
        Me.legendaNumeroDeFacturas.Name = "legendaNumeroDeFacturas"
        Me.legendaNumeroDeFacturas.Size = New System.Drawing.Size(142, 18)
        Me.legendaNumeroDeFacturas.TabIndex = 125
        Me.legendaNumeroDeFacturas.Text = "Vazio"
        Me.legendaNumeroDeFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 18)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "Nº de Documentos: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNome
        '
        Me.legendaNome.BackColor = System.Drawing.Color.Transparent
        Me.legendaNome.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendaNome.ForeColor = System.Drawing.Color.Green
        Me.legendaNome.Location = New System.Drawing.Point(12, 26)
        Me.legendaNome.Name = "legendaNome"
        Me.legendaNome.Size = New System.Drawing.Size(321, 28)
        Me.legendaNome.TabIndex = 121
        Me.legendaNome.Text = "Nome do cliente"
        Me.legendaNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(321, 19)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Nome do Cliente: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelEsquerda
        '
        Me.panelEsquerda.BackColor = System.Drawing.Color.White
        Me.panelEsquerda.Controls.Add(Me.PanelMultiplosPagamentos)
        Me.panelEsquerda.Controls.Add(Me.panelEsquerda3)
        Me.panelEsquerda.Controls.Add(Me.panelEsquerda2)
        Me.panelEsquerda.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelEsquerda.Location = New System.Drawing.Point(339, 0)
        Me.panelEsquerda.Name = "panelEsquerda"
        Me.panelEsquerda.Size = New System.Drawing.Size(375, 247)
        Me.panelEsquerda.TabIndex = 1
        '
        'PanelMultiplosPagamentos
        '
        Me.PanelMultiplosPagamentos.BackColor = System.Drawing.Color.White
        Me.PanelMultiplosPagamentos.Controls.Add(Me.TabelaPagamentos)
        Me.PanelMultiplosPagamentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMultiplosPagamentos.Location = New System.Drawing.Point(0, 111)
        Me.PanelMultiplosPagamentos.Name = "PanelMultiplosPagamentos"
        Me.PanelMultiplosPagamentos.Size = New System.Drawing.Size(375, 136)
        Me.PanelMultiplosPagamentos.TabIndex = 5
        '
        'TabelaPagamentos
        '
        Me.TabelaPagamentos.AllowUserToAddRows = false
        Me.TabelaPagamentos.AllowUserToDeleteRows = false
        Me.TabelaPagamentos.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.TabelaPagamentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TabelaPagamentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TabelaPagamentos.DefaultCellStyle = DataGridViewCellStyle2
        Me.TabelaPagamentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabelaPagamentos.Location = New System.Drawing.Point(0, 0)
        Me.TabelaPagamentos.Name = "TabelaPagamentos"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.TabelaPagamentos.RowHeadersVisible = false
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TabelaPagamentos.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.TabelaPagamentos.Size = New System.Drawing.Size(375, 136)
        Me.TabelaPagamentos.TabIndex = 1
        '
        'Column5
        '
        Me.Column5.HeaderText = "Id"
        Me.Column5.Name = "Column5"
        Me.Column5.Visible = false
        Me.Column5.Width = 40
        '
        'Column6
        '
        Me.Column6.HeaderText = "FORMA DE PAGAMENTO"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 240
        '
        'Column7
        '
        Me.Column7.HeaderText = "VALOR"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 110
        '
        'Column8
        '
        Me.Column8.HeaderText = "Conta"
        Me.Column8.Name = "Column8"
        Me.Column8.Visible = false
        Me.Column8.Width = 70
        '
        'panelEsquerda3
        '
        Me.panelEsquerda3.BackColor = System.Drawing.Color.White
        Me.panelEsquerda3.Controls.Add(Me.ComboFormaDePagamento)
        Me.panelEsquerda3.Controls.Add(Me.Label16)
        Me.panelEsquerda3.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelEsquerda3.Location = New System.Drawing.Point(0, 66)
        Me.panelEsquerda3.Name = "panelEsquerda3"
        Me.panelEsquerda3.Size = New System.Drawing.Size(375, 45)
        Me.panelEsquerda3.TabIndex = 3
        '
        'ComboFormaDePagamento
        '
        Me.ComboFormaDePagamento.BackColor = System.Drawing.SystemColors.Info
        Me.ComboFormaDePagamento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboFormaDePagamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboFormaDePagamento.FormattingEnabled = true
        Me.ComboFormaDePagamento.Location = New System.Drawing.Point(0, 15)
        Me.ComboFormaDePagamento.Name = "ComboFormaDePagamento"
        Me.ComboFormaDePagamento.Size = New System.Drawing.Size(375, 25)
        Me.ComboFormaDePagamento.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(375, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Modalidade de pagamento:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelEsquerda2
        '
        Me.panelEsquerda2.BackColor = System.Drawing.Color.White
        Me.panelEsquerda2.Controls.Add(Me.Panel4)
        Me.panelEsquerda2.Controls.Add(Me.Panel3)
        Me.panelEsquerda2.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelEsquerda2.Location = New System.Drawing.Point(0, 0)
        Me.panelEsquerda2.Name = "panelEsquerda2"
        Me.panelEsquerda2.Size = New System.Drawing.Size(375, 66)
        Me.panelEsquerda2.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.legendaValorLiquido2)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(112, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(263, 66)
        Me.Panel4.TabIndex = 4
        '
        'legendaValorLiquido2
        '
        Me.legendaValorLiquido2.BackColor = System.Drawing.Color.Transparent
        Me.legendaValorLiquido2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaValorLiquido2.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendaValorLiquido2.ForeColor = System.Drawing.Color.Blue
        Me.legendaValorLiquido2.Location = New System.Drawing.Point(0, 43)
        Me.legendaValorLiquido2.Name = "legendaValorLiquido2"
        Me.legendaValorLiquido2.Size = New System.Drawing.Size(263, 23)
        Me.legendaValorLiquido2.TabIndex = 127
        Me.legendaValorLiquido2.Text = "Vazio"
        Me.legendaValorLiquido2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(263, 15)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "VALOR À LIQUIDAR"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.botaoDefinirValor)
        Me.Panel3.Controls.Add(Me.comboPercentagem)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(112, 66)
        Me.Panel3.TabIndex = 3
        '
        'botaoDefinirValor
        '
        Me.botaoDefinirValor.AutoSize = true
        Me.botaoDefinirValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.botaoDefinirValor.Location = New System.Drawing.Point(11, 50)
        Me.botaoDefinirValor.Name = "botaoDefinirValor"
        Me.botaoDefinirValor.Size = New System.Drawing.Size(82, 12)
        Me.botaoDefinirValor.TabIndex = 129
        Me.botaoDefinirValor.TabStop = true
        Me.botaoDefinirValor.Text = "Eu escrevo o valor"
        '
        'comboPercentagem
        '
        Me.comboPercentagem.BackColor = System.Drawing.SystemColors.Info
        Me.comboPercentagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboPercentagem.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.comboPercentagem.FormattingEnabled = true
        Me.comboPercentagem.Items.AddRange(New Object() {"10%", "20%", "25%", "30%", "40%", "50%", "60%", "70%", "75%", "80%", "90%", "100%", "5%"})
        Me.comboPercentagem.Location = New System.Drawing.Point(0, 19)
        Me.comboPercentagem.Name = "comboPercentagem"
        Me.comboPercentagem.Size = New System.Drawing.Size(112, 30)
        Me.comboPercentagem.TabIndex = 128
        Me.comboPercentagem.Text = "100%"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 19)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "VALOR À LIQUIDAR"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelTopo
        '
        Me.panelTopo.Controls.Add(Me.RODAPE6)
        Me.panelTopo.Controls.Add(Me.RODAPE5)
        Me.panelTopo.Controls.Add(Me.rodape2)
        Me.panelTopo.Controls.Add(Me.Rodape1)
        Me.panelTopo.Controls.Add(Me.Rodape0)
        Me.panelTopo.Controls.Add(Me.Tabela)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 48)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(714, 165)
        Me.panelTopo.TabIndex = 1
        '
        'RODAPE6
        '
        Me.RODAPE6.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RODAPE6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel61, Me.rodapeFormasDePagamento})
        Me.RODAPE6.Location = New System.Drawing.Point(0, 55)
        Me.RODAPE6.Name = "RODAPE6"
        Me.RODAPE6.Size = New System.Drawing.Size(714, 22)
        Me.RODAPE6.TabIndex = 264
        Me.RODAPE6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel61
        '
        Me.ToolStripStatusLabel61.Name = "ToolStripStatusLabel61"
        Me.ToolStripStatusLabel61.Size = New System.Drawing.Size(83, 17)
        Me.ToolStripStatusLabel61.Text = "Formas pgmto XML:"
        '
        'rodapeFormasDePagamento
        '
        Me.rodapeFormasDePagamento.Font = New System.Drawing.Font("Segoe UI", 6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeFormasDePagamento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeFormasDePagamento.Name = "rodapeFormasDePagamento"
        Me.rodapeFormasDePagamento.Size = New System.Drawing.Size(48, 17)
        Me.rodapeFormasDePagamento.Text = "CC;Cartão;0"
        '
        'RODAPE5
        '
        Me.RODAPE5.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RODAPE5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeValorKilapi, Me.ToolStripStatusLabel7, Me.rodapeTaxa, Me.ToolStripStatusLabel14, Me.rodapeValorDaParcela, Me.ToolStripStatusLabel4, Me.rodapeDesconto, Me.ToolStripStatusLabel3, Me.rodapeValorApagar, Me.ToolStripStatusLabel1, Me.rodapeValorResidual, Me.ToolStripStatusLabel17, Me.rodapeValorEntregue, Me.ToolStripStatusLabel18, Me.rodapeValorCaixa, Me.ToolStripStatusLabel19, Me.rodapeValorBanco})
        Me.RODAPE5.Location = New System.Drawing.Point(0, 77)
        Me.RODAPE5.Name = "RODAPE5"
        Me.RODAPE5.Size = New System.Drawing.Size(714, 22)
        Me.RODAPE5.TabIndex = 263
        Me.RODAPE5.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel2.Text = "Kilapi:"
        '
        'rodapeValorKilapi
        '
        Me.rodapeValorKilapi.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeValorKilapi.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorKilapi.Name = "rodapeValorKilapi"
        Me.rodapeValorKilapi.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorKilapi.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel7.Text = "Taxa: "
        '
        'rodapeTaxa
        '
        Me.rodapeTaxa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeTaxa.ForeColor = System.Drawing.Color.Red
        Me.rodapeTaxa.Name = "rodapeTaxa"
        Me.rodapeTaxa.Size = New System.Drawing.Size(20, 17)
        Me.rodapeTaxa.Text = "100"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel14.Text = "Valor da parcela."
        '
        'rodapeValorDaParcela
        '
        Me.rodapeValorDaParcela.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeValorDaParcela.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorDaParcela.Name = "rodapeValorDaParcela"
        Me.rodapeValorDaParcela.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorDaParcela.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel4.Text = "Desconto: "
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeDesconto.ForeColor = System.Drawing.Color.Green
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(10, 17)
        Me.rodapeDesconto.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(93, 17)
        Me.ToolStripStatusLabel3.Text = "Val. à pagar (Parcela): "
        '
        'rodapeValorApagar
        '
        Me.rodapeValorApagar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeValorApagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorApagar.Name = "rodapeValorApagar"
        Me.rodapeValorApagar.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorApagar.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel1.Text = "V. residual: "
        '
        'rodapeValorResidual
        '
        Me.rodapeValorResidual.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeValorResidual.ForeColor = System.Drawing.Color.Black
        Me.rodapeValorResidual.Name = "rodapeValorResidual"
        Me.rodapeValorResidual.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorResidual.Text = "0"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel17.Text = "Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorEntregue.Text = "0"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel18.Text = "Caixa: "
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(28, 17)
        Me.rodapeValorCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel19.Text = "V. Banco: "
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(28, 17)
        Me.rodapeValorBanco.Text = "Vazio"
        '
        'rodape2
        '
        Me.rodape2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.rodapeNome, Me.ToolStripStatusLabel12, Me.rodapeNIF, Me.ToolStripStatusLabel15, Me.rodapeTelefone, Me.ToolStripStatusLabel13, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel6, Me.rodapeanoFiscal, Me.ToolStripStatusLabel55, Me.rodapeCodigoMoeda, Me.ToolStripStatusLabel56, Me.rodapeTaxaCambio})
        Me.rodape2.Location = New System.Drawing.Point(0, 99)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(714, 22)
        Me.rodape2.TabIndex = 261
        Me.rodape2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel10.Text = "Nome: "
        '
        'rodapeNome
        '
        Me.rodapeNome.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeNome.ForeColor = System.Drawing.Color.Green
        Me.rodapeNome.Name = "rodapeNome"
        Me.rodapeNome.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNome.Text = "Vazio"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel12.Text = "NIF: "
        '
        'rodapeNIF
        '
        Me.rodapeNIF.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeNIF.ForeColor = System.Drawing.Color.Red
        Me.rodapeNIF.Name = "rodapeNIF"
        Me.rodapeNIF.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNIF.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(21, 17)
        Me.ToolStripStatusLabel15.Text = "Tel: "
        '
        'rodapeTelefone
        '
        Me.rodapeTelefone.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeTelefone.Name = "rodapeTelefone"
        Me.rodapeTelefone.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTelefone.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel13.Text = "  Id Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(25, 17)
        Me.ToolStripStatusLabel6.Text = "Ano: "
        '
        'rodapeanoFiscal
        '
        Me.rodapeanoFiscal.Name = "rodapeanoFiscal"
        Me.rodapeanoFiscal.Size = New System.Drawing.Size(27, 17)
        Me.rodapeanoFiscal.Text = "Vazio"
        '
        'ToolStripStatusLabel55
        '
        Me.ToolStripStatusLabel55.Name = "ToolStripStatusLabel55"
        Me.ToolStripStatusLabel55.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel55.Text = "xxxxxxxx IdMoeda: "
        '
        'rodapeCodigoMoeda
        '
        Me.rodapeCodigoMoeda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeCodigoMoeda.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoMoeda.Name = "rodapeCodigoMoeda"
        Me.rodapeCodigoMoeda.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoMoeda.Text = "Vazio"
        '
        'ToolStripStatusLabel56
        '
        Me.ToolStripStatusLabel56.Name = "ToolStripStatusLabel56"
        Me.ToolStripStatusLabel56.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel56.Text = "TaxaCâmbio:: "
        '
        'rodapeTaxaCambio
        '
        Me.rodapeTaxaCambio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeTaxaCambio.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxaCambio.Name = "rodapeTaxaCambio"
        Me.rodapeTaxaCambio.Size = New System.Drawing.Size(34, 17)
        Me.rodapeTaxaCambio.Text = "Vazio"
        '
        'Rodape1
        '
        Me.Rodape1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel29, Me.rodapeCodigoRecibo, Me.ToolStripStatusLabel8, Me.rodapeCodigoVenda, Me.ToolStripStatusLabel34, Me.rodapeData, Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel21, Me.rodapeEhPadrao, Me.ToolStripStatusLabel22, Me.rodapeCodigoVendaAGT})
        Me.Rodape1.Location = New System.Drawing.Point(0, 121)
        Me.Rodape1.Name = "Rodape1"
        Me.Rodape1.Size = New System.Drawing.Size(714, 22)
        Me.Rodape1.TabIndex = 260
        Me.Rodape1.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel29.Text = "Recibo: "
        '
        'rodapeCodigoRecibo
        '
        Me.rodapeCodigoRecibo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeCodigoRecibo.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoRecibo.Name = "rodapeCodigoRecibo"
        Me.rodapeCodigoRecibo.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoRecibo.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel8.Text = "Id Venda: "
        '
        'rodapeCodigoVenda
        '
        Me.rodapeCodigoVenda.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoVenda.Text = "Vazio"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel34.Text = "Data venda: "
        '
        'rodapeData
        '
        Me.rodapeData.Name = "rodapeData"
        Me.rodapeData.Size = New System.Drawing.Size(27, 17)
        Me.rodapeData.Text = "Vazio"
        '
        'ToolStripStatusLabel38
        '
        Me.ToolStripStatusLabel38.Name = "ToolStripStatusLabel38"
        Me.ToolStripStatusLabel38.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel38.Text = "Id Tipo DOC: "
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel46
        '
        Me.ToolStripStatusLabel46.Name = "ToolStripStatusLabel46"
        Me.ToolStripStatusLabel46.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel46.Text = " Série: "
        '
        'rodapeCodigoSerie
        '
        Me.rodapeCodigoSerie.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeCodigoSerie.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoSerie.Name = "rodapeCodigoSerie"
        Me.rodapeCodigoSerie.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoSerie.Text = "Vazio"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel21.Text = "  É padrão: "
        '
        'rodapeEhPadrao
        '
        Me.rodapeEhPadrao.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeEhPadrao.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhPadrao.Name = "rodapeEhPadrao"
        Me.rodapeEhPadrao.Size = New System.Drawing.Size(27, 17)
        Me.rodapeEhPadrao.Text = "False"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel22.Text = "Venda AGT: "
        '
        'rodapeCodigoVendaAGT
        '
        Me.rodapeCodigoVendaAGT.Name = "rodapeCodigoVendaAGT"
        Me.rodapeCodigoVendaAGT.Size = New System.Drawing.Size(27, 17)
        Me.rodapeCodigoVendaAGT.Text = "Vazio"
        '
        'Rodape0
        '
        Me.Rodape0.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Rodape0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel51, Me.ToolStripStatusLabel52, Me.ToolStripStatusLabel16, Me.rodapeContaFormaPagamento, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel9, Me.rodapeCodigoForma, Me.ToolStripStatusLabel20, Me.rodapeTroco, Me.ToolStripStatusLabel11, Me.rodapeTipoActividade})
        Me.Rodape0.Location = New System.Drawing.Point(0, 143)
        Me.Rodape0.Name = "Rodape0"
        Me.Rodape0.Size = New System.Drawing.Size(714, 22)
        Me.Rodape0.TabIndex = 257
        Me.Rodape0.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel51
        '
        Me.ToolStripStatusLabel51.Name = "ToolStripStatusLabel51"
        Me.ToolStripStatusLabel51.Size = New System.Drawing.Size(97, 17)
        Me.ToolStripStatusLabel51.Text = "A forma de pgmt tá ok: "
        '
        'ToolStripStatusLabel52
        '
        Me.ToolStripStatusLabel52.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ToolStripStatusLabel52.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel52.Name = "ToolStripStatusLabel52"
        Me.ToolStripStatusLabel52.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel52.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel16.Text = "Conta:"
        '
        'rodapeContaFormaPagamento
        '
        Me.rodapeContaFormaPagamento.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeContaFormaPagamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeContaFormaPagamento.Name = "rodapeContaFormaPagamento"
        Me.rodapeContaFormaPagamento.Size = New System.Drawing.Size(28, 17)
        Me.rodapeContaFormaPagamento.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(91, 17)
        Me.ToolStripStatusLabel5.Text = "ToolStripStatusLabel5"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel9.Text = " Id Forma Pgmto: "
        '
        'rodapeCodigoForma
        '
        Me.rodapeCodigoForma.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeCodigoForma.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoForma.Name = "rodapeCodigoForma"
        Me.rodapeCodigoForma.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoForma.Text = "Vazio"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel20.Text = "    Troco:"
        '
        'rodapeTroco
        '
        Me.rodapeTroco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeTroco.ForeColor = System.Drawing.Color.Red
        Me.rodapeTroco.Name = "rodapeTroco"
        Me.rodapeTroco.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTroco.Text = "0"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel11.Text = "Actividade: "
        '
        'rodapeTipoActividade
        '
        Me.rodapeTipoActividade.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rodapeTipoActividade.ForeColor = System.Drawing.Color.Red
        Me.rodapeTipoActividade.Name = "rodapeTipoActividade"
        Me.rodapeTipoActividade.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTipoActividade.Text = "Vazio"
        '
        'Tabela
        '
        Me.Tabela.AllowUserToAddRows = false
        Me.Tabela.AllowUserToDeleteRows = false
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.Tabela.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.Tabela.BackgroundColor = System.Drawing.Color.White
        Me.Tabela.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Century Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.Tabela.ColumnHeadersHeight = 20
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column3, Me.Column4, Me.Column10, Me.Column2, Me.Column9})
        Me.Tabela.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tabela.DefaultCellStyle = DataGridViewCellStyle6
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela.DoubleBuffered = true
        Me.Tabela.EnableHeadersVisualStyles = false
        Me.Tabela.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.ReadOnly = true
        Me.Tabela.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Tabela.RowHeadersVisible = false
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.Tabela.RowTemplate.Height = 30
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(714, 165)
        Me.Tabela.TabIndex = 255
        '
        'Column1
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = true
        Me.Column1.Width = 30
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº DO DOCUMENTO"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = true
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn2.HeaderText = "VALOR DO DOCUMENTO"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = true
        Me.DataGridViewTextBoxColumn2.Width = 160
        '
        'Column3
        '
        Me.Column3.HeaderText = "DATA"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = true
        Me.Column3.Width = 110
        '
        'Column4
        '
        Me.Column4.HeaderText = "ACTIVIDADE ECONÓMICA"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = true
        Me.Column4.Width = 150
        '
        'Column10
        '
        Me.Column10.HeaderText = "IdItem"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = true
        Me.Column10.Visible = false
        '
        'Column2
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column2.HeaderText = "Id Venda"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = true
        Me.Column2.Visible = false
        '
        'Column9
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column9.HeaderText = "DESCONTO"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = true
        Me.Column9.Width = 110
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAdicionarFactura, Me.opcaoExcluirFactura, Me.opcaoEfectuarDesconto})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(310, 82)
        '
        'opcaoAdicionarFactura
        '
        Me.opcaoAdicionarFactura.Name = "opcaoAdicionarFactura"
        Me.opcaoAdicionarFactura.Size = New System.Drawing.Size(309, 26)
        Me.opcaoAdicionarFactura.Text = "Adicionar Factura"
        '
        'opcaoExcluirFactura
        '
        Me.opcaoExcluirFactura.Name = "opcaoExcluirFactura"
        Me.opcaoExcluirFactura.Size = New System.Drawing.Size(309, 26)
        Me.opcaoExcluirFactura.Text = "Excluir factura"
        '
        'opcaoEfectuarDesconto
        '
        Me.opcaoEfectuarDesconto.Name = "opcaoEfectuarDesconto"
        Me.opcaoEfectuarDesconto.Size = New System.Drawing.Size(309, 26)
        Me.opcaoEfectuarDesconto.Text = "Efectuar desconto Financeiro"
        '
        'panelRodape
        '
        Me.panelRodape.Controls.Add(Me.Panel2)
        Me.panelRodape.Controls.Add(Me.botaoConfirmarSo)
        Me.panelRodape.Controls.Add(Me.botaoAnular)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelRodape.Location = New System.Drawing.Point(0, 0)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(714, 48)
        Me.panelRodape.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.botaoAdicionar)
        Me.Panel2.Controls.Add(Me.botaoExcluir)
        Me.Panel2.Controls.Add(Me.botaoDesconto)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(467, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(247, 48)
        Me.Panel2.TabIndex = 264
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdicionar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.botaoAdicionar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.botaoAdicionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAdicionar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.botaoAdicionar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.botaoAdicionar.Image = CType(resources.GetObject("botaoAdicionar.Image"),System.Drawing.Image)
        Me.botaoAdicionar.Location = New System.Drawing.Point(180, 12)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(59, 26)
        Me.botaoAdicionar.TabIndex = 119
        Me.botaoAdicionar.Text = "Add"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = true
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.botaoExcluir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.botaoExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoExcluir.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.botaoExcluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.botaoExcluir.Image = CType(resources.GetObject("botaoExcluir.Image"),System.Drawing.Image)
        Me.botaoExcluir.Location = New System.Drawing.Point(8, 13)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(73, 24)
        Me.botaoExcluir.TabIndex = 121
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoExcluir.UseVisualStyleBackColor = true
        '
        'botaoDesconto
        '
        Me.botaoDesconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoDesconto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.botaoDesconto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.botaoDesconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoDesconto.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.botaoDesconto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.botaoDesconto.Image = CType(resources.GetObject("botaoDesconto.Image"),System.Drawing.Image)
        Me.botaoDesconto.Location = New System.Drawing.Point(87, 12)
        Me.botaoDesconto.Name = "botaoDesconto"
        Me.botaoDesconto.Size = New System.Drawing.Size(87, 26)
        Me.botaoDesconto.TabIndex = 120
        Me.botaoDesconto.Text = "Desconto"
        Me.botaoDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoDesconto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoDesconto.UseVisualStyleBackColor = true
        '
        'botaoConfirmarSo
        '
        Me.botaoConfirmarSo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoConfirmarSo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.botaoConfirmarSo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.botaoConfirmarSo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfirmarSo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.botaoConfirmarSo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.botaoConfirmarSo.Image = CType(resources.GetObject("botaoConfirmarSo.Image"),System.Drawing.Image)
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(5, 5)
        Me.botaoConfirmarSo.Name = "botaoConfirmarSo"
        Me.botaoConfirmarSo.Size = New System.Drawing.Size(112, 36)
        Me.botaoConfirmarSo.TabIndex = 118
        Me.botaoConfirmarSo.Text = "Concluir"
        Me.botaoConfirmarSo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConfirmarSo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoConfirmarSo.UseVisualStyleBackColor = true
        '
        'botaoAnular
        '
        Me.botaoAnular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAnular.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.botaoAnular.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.botaoAnular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAnular.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.botaoAnular.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.botaoAnular.Image = CType(resources.GetObject("botaoAnular.Image"),System.Drawing.Image)
        Me.botaoAnular.Location = New System.Drawing.Point(130, 5)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(122, 36)
        Me.botaoAnular.TabIndex = 117
        Me.botaoAnular.Text = "Cancelar"
        Me.botaoAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAnular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAnular.UseVisualStyleBackColor = true
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BomVerdeA32.png")
        '
        'FrmReciboPagamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 460)
        Me.ControlBox = false
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmReciboPagamentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EMISSÃO DE RECIBO (Novo)"
        Me.Panel1.ResumeLayout(false)
        Me.panelGeral.ResumeLayout(false)
        Me.panelGeralCentro.ResumeLayout(false)
        Me.panelEsquerda.ResumeLayout(false)
        Me.PanelMultiplosPagamentos.ResumeLayout(false)
        CType(Me.TabelaPagamentos,System.ComponentModel.ISupportInitialize).EndInit
        Me.panelEsquerda3.ResumeLayout(false)
        Me.panelEsquerda2.ResumeLayout(false)
        Me.Panel4.ResumeLayout(false)
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.panelTopo.ResumeLayout(false)
        Me.panelTopo.PerformLayout
        Me.RODAPE6.ResumeLayout(false)
        Me.RODAPE6.PerformLayout
        Me.RODAPE5.ResumeLayout(false)
        Me.RODAPE5.PerformLayout
        Me.rodape2.ResumeLayout(false)
        Me.rodape2.PerformLayout
        Me.Rodape1.ResumeLayout(false)
        Me.Rodape1.PerformLayout
        Me.Rodape0.ResumeLayout(false)
        Me.Rodape0.PerformLayout
        CType(Me.Tabela,System.ComponentModel.ISupportInitialize).EndInit
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.panelRodape.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.ResumeLayout(false)

    End Sub

End Class
