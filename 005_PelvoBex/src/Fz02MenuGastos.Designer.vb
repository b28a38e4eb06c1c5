<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz02MenuGastos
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz02MenuGastos))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RecarregarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemNovaReceita = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemNovaDespesa = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemEditarregisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemExcluirRegisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorrigirRubricaEFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerDetalhasDoLançamentoAgrupadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeriCategoriasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EfectuarExtornoDaOperaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.comboCategoria = New System.Windows.Forms.ComboBox()
        Me.selectorAjustarTela = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.comboOperacao = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoData2 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoData1 = New System.Windows.Forms.DateTimePicker()
        Me.PanelTopo = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.botaoRelatorios2 = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoRelatorios = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoAddDespesa = New System.Windows.Forms.Button()
        Me.botaoAddReceita = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.legendaTotalSaidas = New System.Windows.Forms.Label()
        Me.legendaTotalEntradas = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(1118, 468)
        Me.Panel1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.tabelaProdutos)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 47)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1118, 369)
        Me.Panel4.TabIndex = 2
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.tabelaProdutos.ColumnHeadersHeight = 22
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column1, Me.Column12, Me.Column13, Me.Column11, Me.Column2, Me.Column3, Me.Column5, Me.Column4})
        Me.tabelaProdutos.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle6
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(1118, 369)
        Me.tabelaProdutos.TabIndex = 110
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecarregarTabelaToolStripMenuItem, Me.itemNovaReceita, Me.itemNovaDespesa, Me.itemEditarregisto, Me.itemExcluirRegisto, Me.CorrigirRubricaEFornecedorToolStripMenuItem, Me.VerDetalhasDoLançamentoAgrupadoToolStripMenuItem, Me.GeriCategoriasToolStripMenuItem, Me.EfectuarExtornoDaOperaçãoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(402, 274)
        '
        'RecarregarTabelaToolStripMenuItem
        '
        Me.RecarregarTabelaToolStripMenuItem.Image = CType(resources.GetObject("RecarregarTabelaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarTabelaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarTabelaToolStripMenuItem.Name = "RecarregarTabelaToolStripMenuItem"
        Me.RecarregarTabelaToolStripMenuItem.Size = New System.Drawing.Size(401, 30)
        Me.RecarregarTabelaToolStripMenuItem.Text = "Recarregar tabela"
        '
        'itemNovaReceita
        '
        Me.itemNovaReceita.Name = "itemNovaReceita"
        Me.itemNovaReceita.Size = New System.Drawing.Size(401, 30)
        Me.itemNovaReceita.Text = "Nova Receita"
        '
        'itemNovaDespesa
        '
        Me.itemNovaDespesa.Name = "itemNovaDespesa"
        Me.itemNovaDespesa.Size = New System.Drawing.Size(401, 30)
        Me.itemNovaDespesa.Text = "Nova Despesa"
        '
        'itemEditarregisto
        '
        Me.itemEditarregisto.Name = "itemEditarregisto"
        Me.itemEditarregisto.Size = New System.Drawing.Size(401, 30)
        Me.itemEditarregisto.Text = "Editar este registo"
        '
        'itemExcluirRegisto
        '
        Me.itemExcluirRegisto.Name = "itemExcluirRegisto"
        Me.itemExcluirRegisto.Size = New System.Drawing.Size(401, 30)
        Me.itemExcluirRegisto.Text = "Excluir este registo"
        '
        'CorrigirRubricaEFornecedorToolStripMenuItem
        '
        Me.CorrigirRubricaEFornecedorToolStripMenuItem.Name = "CorrigirRubricaEFornecedorToolStripMenuItem"
        Me.CorrigirRubricaEFornecedorToolStripMenuItem.Size = New System.Drawing.Size(401, 30)
        Me.CorrigirRubricaEFornecedorToolStripMenuItem.Text = "Corrigir Rubrica e fornecedor"
        '
        'VerDetalhasDoLançamentoAgrupadoToolStripMenuItem
        '
        Me.VerDetalhasDoLançamentoAgrupadoToolStripMenuItem.Name = "VerDetalhasDoLançamentoAgrupadoToolStripMenuItem"
        Me.VerDetalhasDoLançamentoAgrupadoToolStripMenuItem.Size = New System.Drawing.Size(401, 30)
        Me.VerDetalhasDoLançamentoAgrupadoToolStripMenuItem.Text = "Ver detalhas do Lançamento agrupado"
        '
        'GeriCategoriasToolStripMenuItem
        '
        Me.GeriCategoriasToolStripMenuItem.Name = "GeriCategoriasToolStripMenuItem"
        Me.GeriCategoriasToolStripMenuItem.Size = New System.Drawing.Size(401, 30)
        Me.GeriCategoriasToolStripMenuItem.Text = "Geri Categorias"
        '
        'EfectuarExtornoDaOperaçãoToolStripMenuItem
        '
        Me.EfectuarExtornoDaOperaçãoToolStripMenuItem.Name = "EfectuarExtornoDaOperaçãoToolStripMenuItem"
        Me.EfectuarExtornoDaOperaçãoToolStripMenuItem.Size = New System.Drawing.Size(401, 30)
        Me.EfectuarExtornoDaOperaçãoToolStripMenuItem.Text = "Efectuar Extorno da operação"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.comboCategoria)
        Me.Panel3.Controls.Add(Me.selectorAjustarTela)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 416)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1118, 52)
        Me.Panel3.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(798, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 25)
        Me.Label10.TabIndex = 157
        Me.Label10.Text = "Rubrica:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCategoria
        '
        Me.comboCategoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCategoria.FormattingEnabled = True
        Me.comboCategoria.Location = New System.Drawing.Point(882, 10)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.Size = New System.Drawing.Size(227, 25)
        Me.comboCategoria.TabIndex = 156
        '
        'selectorAjustarTela
        '
        Me.selectorAjustarTela.AutoSize = True
        Me.selectorAjustarTela.Location = New System.Drawing.Point(664, 18)
        Me.selectorAjustarTela.Name = "selectorAjustarTela"
        Me.selectorAjustarTela.Size = New System.Drawing.Size(128, 17)
        Me.selectorAjustarTela.TabIndex = 43
        Me.selectorAjustarTela.Text = "Selector ajustar a tela"
        Me.selectorAjustarTela.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.comboOperacao)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.textoData2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.textoData1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(638, 52)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'comboOperacao
        '
        Me.comboOperacao.FormattingEnabled = True
        Me.comboOperacao.Items.AddRange(New Object() {"Receita", "Despesa", "Todos"})
        Me.comboOperacao.Location = New System.Drawing.Point(469, 14)
        Me.comboOperacao.Name = "comboOperacao"
        Me.comboOperacao.Size = New System.Drawing.Size(157, 25)
        Me.comboOperacao.TabIndex = 6
        Me.comboOperacao.Text = "Todos"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(385, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 26)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Mostrar:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(182, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 26)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "até"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoData2
        '
        Me.textoData2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoData2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoData2.Location = New System.Drawing.Point(239, 14)
        Me.textoData2.Name = "textoData2"
        Me.textoData2.Size = New System.Drawing.Size(124, 27)
        Me.textoData2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 26)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "De: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoData1
        '
        Me.textoData1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoData1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoData1.Location = New System.Drawing.Point(52, 14)
        Me.textoData1.Name = "textoData1"
        Me.textoData1.Size = New System.Drawing.Size(124, 27)
        Me.textoData1.TabIndex = 1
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
        Me.Panel6.Controls.Add(Me.botaoRelatorios2)
        Me.Panel6.Controls.Add(Me.botaoEditar)
        Me.Panel6.Controls.Add(Me.botaoRelatorios)
        Me.Panel6.Controls.Add(Me.botaoExcluir)
        Me.Panel6.Controls.Add(Me.botaoAddDespesa)
        Me.Panel6.Controls.Add(Me.botaoAddReceita)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(732, 47)
        Me.Panel6.TabIndex = 1
        '
        'botaoRelatorios2
        '
        Me.botaoRelatorios2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRelatorios2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRelatorios2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRelatorios2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRelatorios2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRelatorios2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRelatorios2.Image = CType(resources.GetObject("botaoRelatorios2.Image"), System.Drawing.Image)
        Me.botaoRelatorios2.Location = New System.Drawing.Point(528, 8)
        Me.botaoRelatorios2.Name = "botaoRelatorios2"
        Me.botaoRelatorios2.Size = New System.Drawing.Size(138, 32)
        Me.botaoRelatorios2.TabIndex = 52
        Me.botaoRelatorios2.Text = "Relatório Mensal"
        Me.botaoRelatorios2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRelatorios2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRelatorios2.UseVisualStyleBackColor = True
        '
        'botaoEditar
        '
        Me.botaoEditar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEditar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoEditar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoEditar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEditar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoEditar.Image = CType(resources.GetObject("botaoEditar.Image"), System.Drawing.Image)
        Me.botaoEditar.Location = New System.Drawing.Point(304, 8)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(81, 32)
        Me.botaoEditar.TabIndex = 55
        Me.botaoEditar.Text = "EDITAR"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        Me.botaoEditar.Visible = False
        '
        'botaoRelatorios
        '
        Me.botaoRelatorios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRelatorios.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRelatorios.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRelatorios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRelatorios.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRelatorios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRelatorios.Image = CType(resources.GetObject("botaoRelatorios.Image"), System.Drawing.Image)
        Me.botaoRelatorios.Location = New System.Drawing.Point(394, 8)
        Me.botaoRelatorios.Name = "botaoRelatorios"
        Me.botaoRelatorios.Size = New System.Drawing.Size(128, 32)
        Me.botaoRelatorios.TabIndex = 51
        Me.botaoRelatorios.Text = "Relatório Diário"
        Me.botaoRelatorios.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRelatorios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRelatorios.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoExcluir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoExcluir.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoExcluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoExcluir.Image = CType(resources.GetObject("botaoExcluir.Image"), System.Drawing.Image)
        Me.botaoExcluir.Location = New System.Drawing.Point(197, 8)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(102, 32)
        Me.botaoExcluir.TabIndex = 54
        Me.botaoExcluir.Text = "ANULAR"
        Me.botaoExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'botaoAddDespesa
        '
        Me.botaoAddDespesa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddDespesa.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddDespesa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddDespesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddDespesa.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddDespesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddDespesa.Image = CType(resources.GetObject("botaoAddDespesa.Image"), System.Drawing.Image)
        Me.botaoAddDespesa.Location = New System.Drawing.Point(100, 8)
        Me.botaoAddDespesa.Name = "botaoAddDespesa"
        Me.botaoAddDespesa.Size = New System.Drawing.Size(91, 32)
        Me.botaoAddDespesa.TabIndex = 53
        Me.botaoAddDespesa.Text = "DESPESA"
        Me.botaoAddDespesa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddDespesa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddDespesa.UseVisualStyleBackColor = True
        '
        'botaoAddReceita
        '
        Me.botaoAddReceita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddReceita.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddReceita.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddReceita.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddReceita.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddReceita.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddReceita.Image = CType(resources.GetObject("botaoAddReceita.Image"), System.Drawing.Image)
        Me.botaoAddReceita.Location = New System.Drawing.Point(8, 8)
        Me.botaoAddReceita.Name = "botaoAddReceita"
        Me.botaoAddReceita.Size = New System.Drawing.Size(87, 32)
        Me.botaoAddReceita.TabIndex = 52
        Me.botaoAddReceita.Text = "RECEITA"
        Me.botaoAddReceita.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddReceita.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddReceita.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.legendaTotalSaidas)
        Me.Panel2.Controls.Add(Me.legendaTotalEntradas)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(732, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(386, 47)
        Me.Panel2.TabIndex = 0
        '
        'legendaTotalSaidas
        '
        Me.legendaTotalSaidas.BackColor = System.Drawing.Color.White
        Me.legendaTotalSaidas.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaTotalSaidas.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalSaidas.ForeColor = System.Drawing.Color.Red
        Me.legendaTotalSaidas.Location = New System.Drawing.Point(18, 0)
        Me.legendaTotalSaidas.Name = "legendaTotalSaidas"
        Me.legendaTotalSaidas.Size = New System.Drawing.Size(192, 47)
        Me.legendaTotalSaidas.TabIndex = 1
        Me.legendaTotalSaidas.Text = "000"
        Me.legendaTotalSaidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaTotalEntradas
        '
        Me.legendaTotalEntradas.BackColor = System.Drawing.Color.White
        Me.legendaTotalEntradas.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaTotalEntradas.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalEntradas.ForeColor = System.Drawing.Color.Green
        Me.legendaTotalEntradas.Location = New System.Drawing.Point(210, 0)
        Me.legendaTotalEntradas.Name = "legendaTotalEntradas"
        Me.legendaTotalEntradas.Size = New System.Drawing.Size(176, 47)
        Me.legendaTotalEntradas.TabIndex = 0
        Me.legendaTotalEntradas.Text = "000"
        Me.legendaTotalEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 50
        '
        'Column10
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column10.HeaderText = "Id"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        Me.Column10.Width = 60
        '
        'Column1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1.HeaderText = "DATA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 90
        '
        'Column12
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column12.HeaderText = "VALOR"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 150
        '
        'Column13
        '
        Me.Column13.HeaderText = "NATUREZA"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 90
        '
        'Column11
        '
        Me.Column11.HeaderText = "HISTÓRICO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 500
        '
        'Column2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column2.HeaderText = "TIPO"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 90
        '
        'Column3
        '
        Me.Column3.HeaderText = "NOME DA RUBRICA"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 200
        '
        'Column5
        '
        Me.Column5.HeaderText = "FoiExtornado"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "CodigoExtorno"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Fz02MenuGastos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fz02MenuGastos"
        Me.Size = New System.Drawing.Size(1118, 468)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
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
    Friend WithEvents botaoRelatorios As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RecarregarTabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelTopo As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoAddReceita As System.Windows.Forms.Button
    Friend WithEvents botaoAddDespesa As System.Windows.Forms.Button
    Friend WithEvents itemNovaReceita As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemNovaDespesa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents itemEditarregisto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemExcluirRegisto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents comboOperacao As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoData2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoData1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents botaoRelatorios2 As System.Windows.Forms.Button
    Friend WithEvents selectorAjustarTela As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents CorrigirRubricaEFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerDetalhasDoLançamentoAgrupadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeriCategoriasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaTotalSaidas As System.Windows.Forms.Label
    Friend WithEvents legendaTotalEntradas As System.Windows.Forms.Label
    Friend WithEvents EfectuarExtornoDaOperaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
