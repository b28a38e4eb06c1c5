<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz02MenuOrcamento99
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz02MenuOrcamento99))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAno = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RecarregarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemNovaReceita = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemEditarregisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemExcluirRegisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerOrçamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrevistoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExecutadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerFluxoDeCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Modelo01ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Modelo02ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerOrçamentoDetalhadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorNaturesaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorClasseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActualizarEsteOrçamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.legendaReceitas = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.legendaDespesas = New System.Windows.Forms.Label()
        Me.selectorAjustarTela = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.comboNatureza = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboAno = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboMes = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelTopo = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.botaoAprovar = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoAddReceita = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoCotegoria = New System.Windows.Forms.Button()
        Me.botaoRelatorios = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelTopo.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.PanelTopo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1118, 316)
        Me.Panel1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.StatusStrip1)
        Me.Panel4.Controls.Add(Me.tabelaProdutos)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 47)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1118, 211)
        Me.Panel4.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeAno, Me.ToolStripStatusLabel3, Me.rodapeMes})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 189)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1118, 22)
        Me.StatusStrip1.TabIndex = 111
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel1.Text = "Ano: "
        '
        'rodapeAno
        '
        Me.rodapeAno.Name = "rodapeAno"
        Me.rodapeAno.Size = New System.Drawing.Size(13, 17)
        Me.rodapeAno.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel3.Text = "Mês: "
        '
        'rodapeMes
        '
        Me.rodapeMes.Name = "rodapeMes"
        Me.rodapeMes.Size = New System.Drawing.Size(13, 17)
        Me.rodapeMes.Text = "0"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.White
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.tabelaProdutos.ColumnHeadersHeight = 22
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column1, Me.Column4, Me.Column5, Me.Column12, Me.Column13, Me.Column3, Me.Column11, Me.Column2})
        Me.tabelaProdutos.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle4
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(1118, 211)
        Me.tabelaProdutos.TabIndex = 110
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecarregarTabelaToolStripMenuItem, Me.itemNovaReceita, Me.itemEditarregisto, Me.itemExcluirRegisto, Me.VerOrçamentoToolStripMenuItem, Me.VerFluxoDeCaixaToolStripMenuItem, Me.VerOrçamentoDetalhadoToolStripMenuItem, Me.ActualizarEsteOrçamentoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(284, 244)
        '
        'RecarregarTabelaToolStripMenuItem
        '
        Me.RecarregarTabelaToolStripMenuItem.Image = CType(resources.GetObject("RecarregarTabelaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarTabelaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarTabelaToolStripMenuItem.Name = "RecarregarTabelaToolStripMenuItem"
        Me.RecarregarTabelaToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.RecarregarTabelaToolStripMenuItem.Text = "Recarregar tabela"
        '
        'itemNovaReceita
        '
        Me.itemNovaReceita.Image = CType(resources.GetObject("itemNovaReceita.Image"), System.Drawing.Image)
        Me.itemNovaReceita.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemNovaReceita.Name = "itemNovaReceita"
        Me.itemNovaReceita.Size = New System.Drawing.Size(283, 30)
        Me.itemNovaReceita.Text = "Novo Orçamento"
        '
        'itemEditarregisto
        '
        Me.itemEditarregisto.Image = CType(resources.GetObject("itemEditarregisto.Image"), System.Drawing.Image)
        Me.itemEditarregisto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemEditarregisto.Name = "itemEditarregisto"
        Me.itemEditarregisto.Size = New System.Drawing.Size(283, 30)
        Me.itemEditarregisto.Text = "Editar este registo"
        '
        'itemExcluirRegisto
        '
        Me.itemExcluirRegisto.Image = CType(resources.GetObject("itemExcluirRegisto.Image"), System.Drawing.Image)
        Me.itemExcluirRegisto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemExcluirRegisto.Name = "itemExcluirRegisto"
        Me.itemExcluirRegisto.Size = New System.Drawing.Size(283, 30)
        Me.itemExcluirRegisto.Text = "Excluir este registo"
        '
        'VerOrçamentoToolStripMenuItem
        '
        Me.VerOrçamentoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrevistoToolStripMenuItem, Me.ExecutadoToolStripMenuItem})
        Me.VerOrçamentoToolStripMenuItem.Image = CType(resources.GetObject("VerOrçamentoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerOrçamentoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerOrçamentoToolStripMenuItem.Name = "VerOrçamentoToolStripMenuItem"
        Me.VerOrçamentoToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.VerOrçamentoToolStripMenuItem.Text = "Ver Orçamento"
        '
        'PrevistoToolStripMenuItem
        '
        Me.PrevistoToolStripMenuItem.Name = "PrevistoToolStripMenuItem"
        Me.PrevistoToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.PrevistoToolStripMenuItem.Text = "Por Natureza"
        '
        'ExecutadoToolStripMenuItem
        '
        Me.ExecutadoToolStripMenuItem.Name = "ExecutadoToolStripMenuItem"
        Me.ExecutadoToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.ExecutadoToolStripMenuItem.Text = "Por Classes"
        '
        'VerFluxoDeCaixaToolStripMenuItem
        '
        Me.VerFluxoDeCaixaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Modelo01ToolStripMenuItem, Me.Modelo02ToolStripMenuItem})
        Me.VerFluxoDeCaixaToolStripMenuItem.Image = CType(resources.GetObject("VerFluxoDeCaixaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerFluxoDeCaixaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerFluxoDeCaixaToolStripMenuItem.Name = "VerFluxoDeCaixaToolStripMenuItem"
        Me.VerFluxoDeCaixaToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.VerFluxoDeCaixaToolStripMenuItem.Text = "Ver Fluxo de Caixa"
        '
        'Modelo01ToolStripMenuItem
        '
        Me.Modelo01ToolStripMenuItem.Name = "Modelo01ToolStripMenuItem"
        Me.Modelo01ToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.Modelo01ToolStripMenuItem.Text = "Por Natureza"
        '
        'Modelo02ToolStripMenuItem
        '
        Me.Modelo02ToolStripMenuItem.Name = "Modelo02ToolStripMenuItem"
        Me.Modelo02ToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.Modelo02ToolStripMenuItem.Text = "Por Classes"
        '
        'VerOrçamentoDetalhadoToolStripMenuItem
        '
        Me.VerOrçamentoDetalhadoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PorNaturesaToolStripMenuItem, Me.PorClasseToolStripMenuItem})
        Me.VerOrçamentoDetalhadoToolStripMenuItem.Image = CType(resources.GetObject("VerOrçamentoDetalhadoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerOrçamentoDetalhadoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerOrçamentoDetalhadoToolStripMenuItem.Name = "VerOrçamentoDetalhadoToolStripMenuItem"
        Me.VerOrçamentoDetalhadoToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.VerOrçamentoDetalhadoToolStripMenuItem.Text = "Ver Orçamento Detalhado"
        '
        'PorNaturesaToolStripMenuItem
        '
        Me.PorNaturesaToolStripMenuItem.Name = "PorNaturesaToolStripMenuItem"
        Me.PorNaturesaToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.PorNaturesaToolStripMenuItem.Text = "Por Naturesa"
        '
        'PorClasseToolStripMenuItem
        '
        Me.PorClasseToolStripMenuItem.Name = "PorClasseToolStripMenuItem"
        Me.PorClasseToolStripMenuItem.Size = New System.Drawing.Size(172, 24)
        Me.PorClasseToolStripMenuItem.Text = "Por Classe"
        '
        'ActualizarEsteOrçamentoToolStripMenuItem
        '
        Me.ActualizarEsteOrçamentoToolStripMenuItem.Image = CType(resources.GetObject("ActualizarEsteOrçamentoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ActualizarEsteOrçamentoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ActualizarEsteOrçamentoToolStripMenuItem.Name = "ActualizarEsteOrçamentoToolStripMenuItem"
        Me.ActualizarEsteOrçamentoToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.ActualizarEsteOrçamentoToolStripMenuItem.Text = "Actualizar este Orçamento"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.selectorAjustarTela)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 258)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1118, 58)
        Me.Panel3.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.legendaReceitas)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(773, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(178, 58)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Receitas"
        '
        'legendaReceitas
        '
        Me.legendaReceitas.BackColor = System.Drawing.Color.Transparent
        Me.legendaReceitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaReceitas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaReceitas.ForeColor = System.Drawing.Color.Green
        Me.legendaReceitas.Location = New System.Drawing.Point(3, 18)
        Me.legendaReceitas.Name = "legendaReceitas"
        Me.legendaReceitas.Size = New System.Drawing.Size(172, 37)
        Me.legendaReceitas.TabIndex = 10
        Me.legendaReceitas.Text = "00.00"
        Me.legendaReceitas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.legendaDespesas)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(951, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(167, 58)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Despesas"
        '
        'legendaDespesas
        '
        Me.legendaDespesas.BackColor = System.Drawing.Color.Transparent
        Me.legendaDespesas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaDespesas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDespesas.ForeColor = System.Drawing.Color.Red
        Me.legendaDespesas.Location = New System.Drawing.Point(3, 18)
        Me.legendaDespesas.Name = "legendaDespesas"
        Me.legendaDespesas.Size = New System.Drawing.Size(161, 37)
        Me.legendaDespesas.TabIndex = 11
        Me.legendaDespesas.Text = "00.00"
        Me.legendaDespesas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'selectorAjustarTela
        '
        Me.selectorAjustarTela.AutoSize = True
        Me.selectorAjustarTela.Location = New System.Drawing.Point(532, 20)
        Me.selectorAjustarTela.Name = "selectorAjustarTela"
        Me.selectorAjustarTela.Size = New System.Drawing.Size(128, 17)
        Me.selectorAjustarTela.TabIndex = 43
        Me.selectorAjustarTela.Text = "Selector ajustar a tela"
        Me.selectorAjustarTela.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.comboNatureza)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.comboAno)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.comboMes)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(526, 58)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'comboNatureza
        '
        Me.comboNatureza.FormattingEnabled = True
        Me.comboNatureza.Items.AddRange(New Object() {"Receitas", "Despesas", "Todas"})
        Me.comboNatureza.Location = New System.Drawing.Point(396, 16)
        Me.comboNatureza.Name = "comboNatureza"
        Me.comboNatureza.Size = New System.Drawing.Size(117, 25)
        Me.comboNatureza.TabIndex = 10
        Me.comboNatureza.Text = "Todas"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(312, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 25)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Natureza:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboAno
        '
        Me.comboAno.FormattingEnabled = True
        Me.comboAno.Location = New System.Drawing.Point(54, 18)
        Me.comboAno.Name = "comboAno"
        Me.comboAno.Size = New System.Drawing.Size(74, 25)
        Me.comboAno.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 27)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Ano:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboMes
        '
        Me.comboMes.FormattingEnabled = True
        Me.comboMes.Items.AddRange(New Object() {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro", "Todos"})
        Me.comboMes.Location = New System.Drawing.Point(186, 18)
        Me.comboMes.Name = "comboMes"
        Me.comboMes.Size = New System.Drawing.Size(117, 25)
        Me.comboMes.TabIndex = 6
        Me.comboMes.Text = "Todos"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(140, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 25)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Mês:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelTopo
        '
        Me.PanelTopo.BackColor = System.Drawing.Color.White
        Me.PanelTopo.Controls.Add(Me.Panel6)
        Me.PanelTopo.Controls.Add(Me.Panel2)
        Me.PanelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTopo.Location = New System.Drawing.Point(0, 0)
        Me.PanelTopo.Name = "PanelTopo"
        Me.PanelTopo.Size = New System.Drawing.Size(1118, 47)
        Me.PanelTopo.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.botaoAprovar)
        Me.Panel6.Controls.Add(Me.botaoEditar)
        Me.Panel6.Controls.Add(Me.botaoExcluir)
        Me.Panel6.Controls.Add(Me.botaoAddReceita)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(682, 47)
        Me.Panel6.TabIndex = 1
        '
        'botaoAprovar
        '
        Me.botaoAprovar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAprovar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAprovar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAprovar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAprovar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAprovar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAprovar.Image = CType(resources.GetObject("botaoAprovar.Image"), System.Drawing.Image)
        Me.botaoAprovar.Location = New System.Drawing.Point(384, 6)
        Me.botaoAprovar.Name = "botaoAprovar"
        Me.botaoAprovar.Size = New System.Drawing.Size(102, 33)
        Me.botaoAprovar.TabIndex = 56
        Me.botaoAprovar.Text = "gerir"
        Me.botaoAprovar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAprovar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAprovar.UseVisualStyleBackColor = True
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
        Me.botaoEditar.Location = New System.Drawing.Point(143, 6)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(93, 33)
        Me.botaoEditar.TabIndex = 55
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoExcluir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoExcluir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoExcluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoExcluir.Image = CType(resources.GetObject("botaoExcluir.Image"), System.Drawing.Image)
        Me.botaoExcluir.Location = New System.Drawing.Point(256, 6)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(102, 33)
        Me.botaoExcluir.TabIndex = 54
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'botaoAddReceita
        '
        Me.botaoAddReceita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddReceita.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddReceita.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddReceita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddReceita.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddReceita.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddReceita.Image = CType(resources.GetObject("botaoAddReceita.Image"), System.Drawing.Image)
        Me.botaoAddReceita.Location = New System.Drawing.Point(8, 6)
        Me.botaoAddReceita.Name = "botaoAddReceita"
        Me.botaoAddReceita.Size = New System.Drawing.Size(89, 33)
        Me.botaoAddReceita.TabIndex = 52
        Me.botaoAddReceita.Text = "Novo"
        Me.botaoAddReceita.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddReceita.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddReceita.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.botaoCotegoria)
        Me.Panel2.Controls.Add(Me.botaoRelatorios)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(682, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(436, 47)
        Me.Panel2.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(278, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(146, 33)
        Me.Button1.TabIndex = 57
        Me.Button1.Text = "Fluxo de caixa"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'botaoCotegoria
        '
        Me.botaoCotegoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCotegoria.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCotegoria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCotegoria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCotegoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCotegoria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCotegoria.Image = CType(resources.GetObject("botaoCotegoria.Image"), System.Drawing.Image)
        Me.botaoCotegoria.Location = New System.Drawing.Point(6, 6)
        Me.botaoCotegoria.Name = "botaoCotegoria"
        Me.botaoCotegoria.Size = New System.Drawing.Size(120, 33)
        Me.botaoCotegoria.TabIndex = 49
        Me.botaoCotegoria.Text = "Rubricas"
        Me.botaoCotegoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCotegoria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCotegoria.UseVisualStyleBackColor = True
        '
        'botaoRelatorios
        '
        Me.botaoRelatorios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRelatorios.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRelatorios.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRelatorios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRelatorios.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRelatorios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRelatorios.Image = CType(resources.GetObject("botaoRelatorios.Image"), System.Drawing.Image)
        Me.botaoRelatorios.Location = New System.Drawing.Point(132, 6)
        Me.botaoRelatorios.Name = "botaoRelatorios"
        Me.botaoRelatorios.Size = New System.Drawing.Size(140, 33)
        Me.botaoRelatorios.TabIndex = 51
        Me.botaoRelatorios.Text = "Pré-visualizar"
        Me.botaoRelatorios.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRelatorios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRelatorios.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CancelarB24.png")
        Me.ImageList1.Images.SetKeyName(1, "Informacao24.png")
        Me.ImageList1.Images.SetKeyName(2, "BomVerdeA24.png")
        '
        'Column9
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'Column10
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column10.HeaderText = "Id"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 60
        '
        'Column1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1.HeaderText = "DESCRIÇÃO"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 250
        '
        'Column4
        '
        Me.Column4.HeaderText = "MÊS"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "ANO"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column12
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column12.HeaderText = "RECEITAS PREVISTAS"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 200
        '
        'Column13
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column13.HeaderText = "DESPESAS PREVISTAS"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 200
        '
        'Column3
        '
        Me.Column3.HeaderText = "RECEITAS REALIZADAS"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        Me.Column3.Width = 200
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESPESAS REALIZADAS"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Visible = False
        Me.Column11.Width = 200
        '
        'Column2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column2.HeaderText = "ESTADO"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 120
        '
        'Fz02MenuOrcamento99
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fz02MenuOrcamento99"
        Me.Size = New System.Drawing.Size(1118, 316)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelTopo.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tabelaProdutos As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RecarregarTabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelTopo As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoCotegoria As System.Windows.Forms.Button
    Friend WithEvents botaoAddReceita As System.Windows.Forms.Button
    Friend WithEvents itemNovaReceita As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents itemEditarregisto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemExcluirRegisto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents comboMes As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents selectorAjustarTela As System.Windows.Forms.CheckBox
    Friend WithEvents botaoRelatorios As System.Windows.Forms.Button
    Friend WithEvents comboAno As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAno As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents comboNatureza As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaReceitas As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaDespesas As System.Windows.Forms.Label
    Friend WithEvents botaoAprovar As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents VerOrçamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerFluxoDeCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrevistoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExecutadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Modelo01ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Modelo02ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerOrçamentoDetalhadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorNaturesaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorClasseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualizarEsteOrçamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
