<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzMenuFuncionarios2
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzMenuFuncionarios2))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.textoPesquisa = New System.Windows.Forms.TextBox()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.legendaTotalDeFeria = New System.Windows.Forms.Label()
        Me.selectorAjustamento = New System.Windows.Forms.CheckBox()
        Me.contentorPrincipal = New System.Windows.Forms.Panel()
        Me.TABELA2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DemonstraçãoSoCálculoSalarialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemRecarregarTabela = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoDeclaracaoDeServico = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuiaDeMarchaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerResumoMensalDeFaltasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaisOpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RessetarSemhaDoLivroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JustificarFaltasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerTítuloDeVencimentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.VerControloDeHorasPorDiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.contentorPrincipal.SuspendLayout()
        CType(Me.TABELA2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(978, 57)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.botaoExcluir)
        Me.GroupBox1.Controls.Add(Me.botaoEditar)
        Me.GroupBox1.Controls.Add(Me.botaoAdicionar)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 57)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.textoPesquisa)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(809, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(166, 38)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pesquisar por Nome"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(31, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 43
        Me.PictureBox1.TabStop = False
        '
        'textoPesquisa
        '
        Me.textoPesquisa.BackColor = System.Drawing.SystemColors.Info
        Me.textoPesquisa.Dock = System.Windows.Forms.DockStyle.Right
        Me.textoPesquisa.Location = New System.Drawing.Point(34, 17)
        Me.textoPesquisa.Name = "textoPesquisa"
        Me.textoPesquisa.Size = New System.Drawing.Size(129, 21)
        Me.textoPesquisa.TabIndex = 42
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
        Me.botaoExcluir.Location = New System.Drawing.Point(213, 14)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(96, 31)
        Me.botaoExcluir.TabIndex = 41
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoExcluir.UseVisualStyleBackColor = True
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
        Me.botaoEditar.Location = New System.Drawing.Point(109, 14)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(89, 31)
        Me.botaoEditar.TabIndex = 40
        Me.botaoEditar.Text = "Editar"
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
        Me.botaoAdicionar.Location = New System.Drawing.Point(6, 14)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(89, 31)
        Me.botaoAdicionar.TabIndex = 39
        Me.botaoAdicionar.Text = "Novo"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.legendaTotalDeFeria)
        Me.Panel2.Controls.Add(Me.selectorAjustamento)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 266)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(978, 55)
        Me.Panel2.TabIndex = 1
        '
        'legendaTotalDeFeria
        '
        Me.legendaTotalDeFeria.AutoSize = True
        Me.legendaTotalDeFeria.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalDeFeria.ForeColor = System.Drawing.Color.Green
        Me.legendaTotalDeFeria.Location = New System.Drawing.Point(607, 19)
        Me.legendaTotalDeFeria.Name = "legendaTotalDeFeria"
        Me.legendaTotalDeFeria.Size = New System.Drawing.Size(67, 20)
        Me.legendaTotalDeFeria.TabIndex = 3
        Me.legendaTotalDeFeria.Text = "De féria"
        '
        'selectorAjustamento
        '
        Me.selectorAjustamento.AutoSize = True
        Me.selectorAjustamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorAjustamento.Location = New System.Drawing.Point(6, 21)
        Me.selectorAjustamento.Name = "selectorAjustamento"
        Me.selectorAjustamento.Size = New System.Drawing.Size(201, 21)
        Me.selectorAjustamento.TabIndex = 1
        Me.selectorAjustamento.Text = "Ajustar os dados na tabela"
        Me.selectorAjustamento.UseVisualStyleBackColor = True
        '
        'contentorPrincipal
        '
        Me.contentorPrincipal.Controls.Add(Me.TABELA2)
        Me.contentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorPrincipal.Location = New System.Drawing.Point(0, 57)
        Me.contentorPrincipal.Name = "contentorPrincipal"
        Me.contentorPrincipal.Size = New System.Drawing.Size(978, 209)
        Me.contentorPrincipal.TabIndex = 2
        '
        'TABELA2
        '
        Me.TABELA2.AllowUserToAddRows = False
        Me.TABELA2.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TABELA2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TABELA2.BackgroundColor = System.Drawing.Color.White
        Me.TABELA2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TABELA2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TABELA2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.TABELA2.ColumnHeadersHeight = 30
        Me.TABELA2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column7, Me.Column5, Me.Column6, Me.Column8, Me.Column9, Me.Column10, Me.Column11})
        Me.TABELA2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TABELA2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TABELA2.DoubleBuffered = True
        Me.TABELA2.EnableHeadersVisualStyles = False
        Me.TABELA2.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.TABELA2.HeaderForeColor = System.Drawing.Color.White
        Me.TABELA2.Location = New System.Drawing.Point(0, 0)
        Me.TABELA2.Name = "TABELA2"
        Me.TABELA2.ReadOnly = True
        Me.TABELA2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TABELA2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.TABELA2.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TABELA2.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.TABELA2.RowTemplate.Height = 32
        Me.TABELA2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TABELA2.Size = New System.Drawing.Size(978, 209)
        Me.TABELA2.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.HeaderText = "Id"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Nome completo"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 330
        '
        'Column4
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column4.HeaderText = "Gên."
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 60
        '
        'Column7
        '
        Me.Column7.HeaderText = "Nº do B. I"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 140
        '
        'Column5
        '
        Me.Column5.HeaderText = "Categoria"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 200
        '
        'Column6
        '
        Me.Column6.HeaderText = "Função"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 220
        '
        'Column8
        '
        Me.Column8.HeaderText = "Estado"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column8.Width = 80
        '
        'Column9
        '
        Me.Column9.HeaderText = "Estado2"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 80
        '
        'Column10
        '
        Me.Column10.HeaderText = "De férias"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        '
        'Column11
        '
        Me.Column11.HeaderText = "EstSalarial"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DemonstraçãoSoCálculoSalarialToolStripMenuItem, Me.AddNovoToolStripMenuItem, Me.itemRecarregarTabela, Me.DocumentosToolStripMenuItem, Me.MaisOpçõesToolStripMenuItem, Me.VerTítuloDeVencimentoToolStripMenuItem, Me.VerControloDeHorasPorDiaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(315, 236)
        '
        'DemonstraçãoSoCálculoSalarialToolStripMenuItem
        '
        Me.DemonstraçãoSoCálculoSalarialToolStripMenuItem.Image = CType(resources.GetObject("DemonstraçãoSoCálculoSalarialToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DemonstraçãoSoCálculoSalarialToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DemonstraçãoSoCálculoSalarialToolStripMenuItem.Name = "DemonstraçãoSoCálculoSalarialToolStripMenuItem"
        Me.DemonstraçãoSoCálculoSalarialToolStripMenuItem.Size = New System.Drawing.Size(314, 30)
        Me.DemonstraçãoSoCálculoSalarialToolStripMenuItem.Text = "Ver cálculo salarial"
        '
        'AddNovoToolStripMenuItem
        '
        Me.AddNovoToolStripMenuItem.Image = CType(resources.GetObject("AddNovoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddNovoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddNovoToolStripMenuItem.Name = "AddNovoToolStripMenuItem"
        Me.AddNovoToolStripMenuItem.Size = New System.Drawing.Size(314, 30)
        Me.AddNovoToolStripMenuItem.Text = "Add novo"
        '
        'itemRecarregarTabela
        '
        Me.itemRecarregarTabela.Image = CType(resources.GetObject("itemRecarregarTabela.Image"), System.Drawing.Image)
        Me.itemRecarregarTabela.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemRecarregarTabela.Name = "itemRecarregarTabela"
        Me.itemRecarregarTabela.Size = New System.Drawing.Size(314, 30)
        Me.itemRecarregarTabela.Text = "Recarregar a tabela"
        '
        'DocumentosToolStripMenuItem
        '
        Me.DocumentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoDeclaracaoDeServico, Me.GuiaDeMarchaToolStripMenuItem, Me.VerResumoMensalDeFaltasToolStripMenuItem})
        Me.DocumentosToolStripMenuItem.Image = CType(resources.GetObject("DocumentosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DocumentosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DocumentosToolStripMenuItem.Name = "DocumentosToolStripMenuItem"
        Me.DocumentosToolStripMenuItem.Size = New System.Drawing.Size(314, 30)
        Me.DocumentosToolStripMenuItem.Text = "Documentos"
        '
        'botaoDeclaracaoDeServico
        '
        Me.botaoDeclaracaoDeServico.Image = CType(resources.GetObject("botaoDeclaracaoDeServico.Image"), System.Drawing.Image)
        Me.botaoDeclaracaoDeServico.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoDeclaracaoDeServico.Name = "botaoDeclaracaoDeServico"
        Me.botaoDeclaracaoDeServico.Size = New System.Drawing.Size(305, 30)
        Me.botaoDeclaracaoDeServico.Text = "Declaração de serviço"
        '
        'GuiaDeMarchaToolStripMenuItem
        '
        Me.GuiaDeMarchaToolStripMenuItem.Image = CType(resources.GetObject("GuiaDeMarchaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GuiaDeMarchaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GuiaDeMarchaToolStripMenuItem.Name = "GuiaDeMarchaToolStripMenuItem"
        Me.GuiaDeMarchaToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.GuiaDeMarchaToolStripMenuItem.Text = "Guia de marcha"
        '
        'VerResumoMensalDeFaltasToolStripMenuItem
        '
        Me.VerResumoMensalDeFaltasToolStripMenuItem.Name = "VerResumoMensalDeFaltasToolStripMenuItem"
        Me.VerResumoMensalDeFaltasToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.VerResumoMensalDeFaltasToolStripMenuItem.Text = "Ver resumo mensal de faltas"
        '
        'MaisOpçõesToolStripMenuItem
        '
        Me.MaisOpçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RessetarSemhaDoLivroToolStripMenuItem, Me.JustificarFaltasToolStripMenuItem})
        Me.MaisOpçõesToolStripMenuItem.Image = CType(resources.GetObject("MaisOpçõesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MaisOpçõesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MaisOpçõesToolStripMenuItem.Name = "MaisOpçõesToolStripMenuItem"
        Me.MaisOpçõesToolStripMenuItem.Size = New System.Drawing.Size(314, 30)
        Me.MaisOpçõesToolStripMenuItem.Text = "Mais opções"
        '
        'RessetarSemhaDoLivroToolStripMenuItem
        '
        Me.RessetarSemhaDoLivroToolStripMenuItem.Image = CType(resources.GetObject("RessetarSemhaDoLivroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RessetarSemhaDoLivroToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RessetarSemhaDoLivroToolStripMenuItem.Name = "RessetarSemhaDoLivroToolStripMenuItem"
        Me.RessetarSemhaDoLivroToolStripMenuItem.Size = New System.Drawing.Size(390, 30)
        Me.RessetarSemhaDoLivroToolStripMenuItem.Text = "Ressetar senha do para assinatura livro"
        '
        'JustificarFaltasToolStripMenuItem
        '
        Me.JustificarFaltasToolStripMenuItem.Name = "JustificarFaltasToolStripMenuItem"
        Me.JustificarFaltasToolStripMenuItem.Size = New System.Drawing.Size(390, 30)
        Me.JustificarFaltasToolStripMenuItem.Text = "Justificar faltas"
        '
        'VerTítuloDeVencimentoToolStripMenuItem
        '
        Me.VerTítuloDeVencimentoToolStripMenuItem.Name = "VerTítuloDeVencimentoToolStripMenuItem"
        Me.VerTítuloDeVencimentoToolStripMenuItem.Size = New System.Drawing.Size(314, 30)
        Me.VerTítuloDeVencimentoToolStripMenuItem.Text = "Ver Título de vencimento"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BomVerdeA24.png")
        Me.ImageList1.Images.SetKeyName(1, "ErrorA24.png")
        Me.ImageList1.Images.SetKeyName(2, "CalandarioA24.png")
        '
        'VerControloDeHorasPorDiaToolStripMenuItem
        '
        Me.VerControloDeHorasPorDiaToolStripMenuItem.Name = "VerControloDeHorasPorDiaToolStripMenuItem"
        Me.VerControloDeHorasPorDiaToolStripMenuItem.Size = New System.Drawing.Size(314, 30)
        Me.VerControloDeHorasPorDiaToolStripMenuItem.Text = "Ver controlo de Horas por dia"
        '
        'FzMenuFuncionarios2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.contentorPrincipal)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FzMenuFuncionarios2"
        Me.Size = New System.Drawing.Size(978, 321)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.contentorPrincipal.ResumeLayout(False)
        CType(Me.TABELA2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents contentorPrincipal As System.Windows.Forms.Panel
    Friend WithEvents TABELA2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents selectorAjustamento As System.Windows.Forms.CheckBox
    Friend WithEvents legendaTotalDeFeria As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DemonstraçãoSoCálculoSalarialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemRecarregarTabela As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textoPesquisa As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoDeclaracaoDeServico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuiaDeMarchaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaisOpçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RessetarSemhaDoLivroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerResumoMensalDeFaltasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JustificarFaltasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerTítuloDeVencimentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerControloDeHorasPorDiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
