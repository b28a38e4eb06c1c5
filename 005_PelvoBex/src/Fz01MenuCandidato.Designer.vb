<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz01MenuCandidato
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz01MenuCandidato))
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelCentral = New System.Windows.Forms.Panel()
        Me.tabela2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ADDNOVOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecarregarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoEditar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoExcluir2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoContratar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoListar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.selectorMostrarContratados = New System.Windows.Forms.CheckBox()
        Me.grupoPesquisa = New System.Windows.Forms.GroupBox()
        Me.textoPesquisa2 = New System.Windows.Forms.TextBox()
        Me.botaoPesquisar = New System.Windows.Forms.Button()
        Me.selectorCodigo = New System.Windows.Forms.RadioButton()
        Me.selectorBI = New System.Windows.Forms.RadioButton()
        Me.selectorNome = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.botaoListar = New System.Windows.Forms.Button()
        Me.botaoContratar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panelGeral.SuspendLayout()
        Me.panelCentral.SuspendLayout()
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelRodape.SuspendLayout()
        Me.grupoPesquisa.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.panelGeral.Size = New System.Drawing.Size(864, 378)
        Me.panelGeral.TabIndex = 98
        '
        'panelCentral
        '
        Me.panelCentral.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panelCentral.Controls.Add(Me.tabela2)
        Me.panelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCentral.Location = New System.Drawing.Point(0, 45)
        Me.panelCentral.Name = "panelCentral"
        Me.panelCentral.Size = New System.Drawing.Size(864, 253)
        Me.panelCentral.TabIndex = 100
        '
        'tabela2
        '
        Me.tabela2.AllowUserToAddRows = False
        Me.tabela2.AllowUserToDeleteRows = False
        Me.tabela2.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabela2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.tabela2.BackgroundColor = System.Drawing.Color.White
        Me.tabela2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabela2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabela2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.tabela2.ColumnHeadersHeight = 30
        Me.tabela2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column7, Me.Column8, Me.Column5, Me.Column6})
        Me.tabela2.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabela2.DefaultCellStyle = DataGridViewCellStyle3
        Me.tabela2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela2.DoubleBuffered = True
        Me.tabela2.EnableHeadersVisualStyles = False
        Me.tabela2.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabela2.HeaderForeColor = System.Drawing.Color.White
        Me.tabela2.Location = New System.Drawing.Point(0, 0)
        Me.tabela2.Name = "tabela2"
        Me.tabela2.ReadOnly = True
        Me.tabela2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabela2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.tabela2.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabela2.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.tabela2.RowTemplate.Height = 30
        Me.tabela2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela2.Size = New System.Drawing.Size(864, 253)
        Me.tabela2.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "ID"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 65
        '
        'Column3
        '
        Me.Column3.HeaderText = "NOME COMPLETO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 300
        '
        'Column4
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column4.HeaderText = "GÊN"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 50
        '
        'Column7
        '
        Me.Column7.HeaderText = "B. I Nº"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 150
        '
        'Column8
        '
        Me.Column8.HeaderText = "ÁREA DE FORMAÇÃO"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 250
        '
        'Column5
        '
        Me.Column5.HeaderText = "CATEGORIA"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 220
        '
        'Column6
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column6.HeaderText = "ESTADO"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 120
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ADDNOVOToolStripMenuItem, Me.RecarregarTabelaToolStripMenuItem, Me.botaoEditar2, Me.botaoExcluir2, Me.botaoContratar2, Me.botaoListar2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(297, 184)
        '
        'ADDNOVOToolStripMenuItem
        '
        Me.ADDNOVOToolStripMenuItem.Image = CType(resources.GetObject("ADDNOVOToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ADDNOVOToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ADDNOVOToolStripMenuItem.Name = "ADDNOVOToolStripMenuItem"
        Me.ADDNOVOToolStripMenuItem.Size = New System.Drawing.Size(296, 30)
        Me.ADDNOVOToolStripMenuItem.Text = "Adicionar novo candidato"
        '
        'RecarregarTabelaToolStripMenuItem
        '
        Me.RecarregarTabelaToolStripMenuItem.Image = CType(resources.GetObject("RecarregarTabelaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarTabelaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarTabelaToolStripMenuItem.Name = "RecarregarTabelaToolStripMenuItem"
        Me.RecarregarTabelaToolStripMenuItem.Size = New System.Drawing.Size(296, 30)
        Me.RecarregarTabelaToolStripMenuItem.Text = "Recarregar tabela"
        '
        'botaoEditar2
        '
        Me.botaoEditar2.Name = "botaoEditar2"
        Me.botaoEditar2.Size = New System.Drawing.Size(296, 30)
        Me.botaoEditar2.Text = "Editar este registo"
        '
        'botaoExcluir2
        '
        Me.botaoExcluir2.Name = "botaoExcluir2"
        Me.botaoExcluir2.Size = New System.Drawing.Size(296, 30)
        Me.botaoExcluir2.Text = "Excluir este registo"
        '
        'botaoContratar2
        '
        Me.botaoContratar2.Name = "botaoContratar2"
        Me.botaoContratar2.Size = New System.Drawing.Size(296, 30)
        Me.botaoContratar2.Text = "Contratar este candidato"
        '
        'botaoListar2
        '
        Me.botaoListar2.Name = "botaoListar2"
        Me.botaoListar2.Size = New System.Drawing.Size(296, 30)
        Me.botaoListar2.Text = "Pré-visualizar lista"
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.White
        Me.panelRodape.Controls.Add(Me.selectorMostrarContratados)
        Me.panelRodape.Controls.Add(Me.grupoPesquisa)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelRodape.Location = New System.Drawing.Point(0, 298)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(864, 80)
        Me.panelRodape.TabIndex = 99
        '
        'selectorMostrarContratados
        '
        Me.selectorMostrarContratados.AutoSize = True
        Me.selectorMostrarContratados.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarContratados.Location = New System.Drawing.Point(326, 49)
        Me.selectorMostrarContratados.Name = "selectorMostrarContratados"
        Me.selectorMostrarContratados.Size = New System.Drawing.Size(158, 21)
        Me.selectorMostrarContratados.TabIndex = 5
        Me.selectorMostrarContratados.Text = "Mostrar contratados"
        Me.selectorMostrarContratados.UseVisualStyleBackColor = True
        '
        'grupoPesquisa
        '
        Me.grupoPesquisa.BackColor = System.Drawing.Color.White
        Me.grupoPesquisa.Controls.Add(Me.textoPesquisa2)
        Me.grupoPesquisa.Controls.Add(Me.botaoPesquisar)
        Me.grupoPesquisa.Controls.Add(Me.selectorCodigo)
        Me.grupoPesquisa.Controls.Add(Me.selectorBI)
        Me.grupoPesquisa.Controls.Add(Me.selectorNome)
        Me.grupoPesquisa.Location = New System.Drawing.Point(6, 6)
        Me.grupoPesquisa.Name = "grupoPesquisa"
        Me.grupoPesquisa.Size = New System.Drawing.Size(273, 87)
        Me.grupoPesquisa.TabIndex = 4
        Me.grupoPesquisa.TabStop = False
        Me.grupoPesquisa.Text = "Opções de pesquisa e filtro"
        '
        'textoPesquisa2
        '
        Me.textoPesquisa2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisa2.Location = New System.Drawing.Point(6, 43)
        Me.textoPesquisa2.Name = "textoPesquisa2"
        Me.textoPesquisa2.Size = New System.Drawing.Size(155, 27)
        Me.textoPesquisa2.TabIndex = 5
        '
        'botaoPesquisar
        '
        Me.botaoPesquisar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoPesquisar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoPesquisar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoPesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoPesquisar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoPesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoPesquisar.Image = CType(resources.GetObject("botaoPesquisar.Image"), System.Drawing.Image)
        Me.botaoPesquisar.Location = New System.Drawing.Point(164, 43)
        Me.botaoPesquisar.Name = "botaoPesquisar"
        Me.botaoPesquisar.Size = New System.Drawing.Size(97, 27)
        Me.botaoPesquisar.TabIndex = 40
        Me.botaoPesquisar.Text = "Pesquisar"
        Me.botaoPesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoPesquisar.UseVisualStyleBackColor = True
        '
        'selectorCodigo
        '
        Me.selectorCodigo.AutoSize = True
        Me.selectorCodigo.BackColor = System.Drawing.Color.White
        Me.selectorCodigo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorCodigo.Location = New System.Drawing.Point(177, 17)
        Me.selectorCodigo.Name = "selectorCodigo"
        Me.selectorCodigo.Size = New System.Drawing.Size(86, 20)
        Me.selectorCodigo.TabIndex = 7
        Me.selectorCodigo.Text = "Por Côdigo"
        Me.selectorCodigo.UseVisualStyleBackColor = False
        '
        'selectorBI
        '
        Me.selectorBI.AutoSize = True
        Me.selectorBI.BackColor = System.Drawing.Color.White
        Me.selectorBI.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorBI.Location = New System.Drawing.Point(100, 17)
        Me.selectorBI.Name = "selectorBI"
        Me.selectorBI.Size = New System.Drawing.Size(61, 20)
        Me.selectorBI.TabIndex = 6
        Me.selectorBI.Text = "Por B. I"
        Me.selectorBI.UseVisualStyleBackColor = False
        '
        'selectorNome
        '
        Me.selectorNome.AutoSize = True
        Me.selectorNome.BackColor = System.Drawing.Color.White
        Me.selectorNome.Checked = True
        Me.selectorNome.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorNome.Location = New System.Drawing.Point(6, 17)
        Me.selectorNome.Name = "selectorNome"
        Me.selectorNome.Size = New System.Drawing.Size(77, 20)
        Me.selectorNome.TabIndex = 5
        Me.selectorNome.TabStop = True
        Me.selectorNome.Text = "Por nome"
        Me.selectorNome.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(864, 45)
        Me.Panel2.TabIndex = 98
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.botaoListar)
        Me.GroupBox3.Controls.Add(Me.botaoContratar)
        Me.GroupBox3.Controls.Add(Me.botaoExcluir)
        Me.GroupBox3.Controls.Add(Me.botaoEditar)
        Me.GroupBox3.Controls.Add(Me.botaoAdicionar)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(864, 45)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'botaoListar
        '
        Me.botaoListar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoListar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoListar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoListar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoListar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoListar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoListar.Image = CType(resources.GetObject("botaoListar.Image"), System.Drawing.Image)
        Me.botaoListar.Location = New System.Drawing.Point(454, 10)
        Me.botaoListar.Name = "botaoListar"
        Me.botaoListar.Size = New System.Drawing.Size(111, 31)
        Me.botaoListar.TabIndex = 43
        Me.botaoListar.Text = "Ver Lista"
        Me.botaoListar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoListar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoListar.UseVisualStyleBackColor = True
        '
        'botaoContratar
        '
        Me.botaoContratar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoContratar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoContratar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoContratar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoContratar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoContratar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoContratar.Image = CType(resources.GetObject("botaoContratar.Image"), System.Drawing.Image)
        Me.botaoContratar.Location = New System.Drawing.Point(326, 10)
        Me.botaoContratar.Name = "botaoContratar"
        Me.botaoContratar.Size = New System.Drawing.Size(122, 31)
        Me.botaoContratar.TabIndex = 42
        Me.botaoContratar.Text = "Contratar"
        Me.botaoContratar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoContratar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoContratar.UseVisualStyleBackColor = True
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
        Me.botaoExcluir.Location = New System.Drawing.Point(212, 10)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(95, 31)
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
        Me.botaoEditar.Location = New System.Drawing.Point(107, 10)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(95, 31)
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
        Me.botaoAdicionar.Location = New System.Drawing.Point(6, 10)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(95, 31)
        Me.botaoAdicionar.TabIndex = 39
        Me.botaoAdicionar.Text = "Novo"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "EditarB24.png")
        Me.ImageList1.Images.SetKeyName(1, "ExcluirC24.png")
        '
        'Fz01MenuCandidato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelGeral)
        Me.Name = "Fz01MenuCandidato"
        Me.Size = New System.Drawing.Size(864, 378)
        Me.panelGeral.ResumeLayout(False)
        Me.panelCentral.ResumeLayout(False)
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelRodape.ResumeLayout(False)
        Me.panelRodape.PerformLayout()
        Me.grupoPesquisa.ResumeLayout(False)
        Me.grupoPesquisa.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelGeral As System.Windows.Forms.Panel
    Friend WithEvents panelCentral As System.Windows.Forms.Panel
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ADDNOVOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grupoPesquisa As System.Windows.Forms.GroupBox
    Friend WithEvents selectorBI As System.Windows.Forms.RadioButton
    Friend WithEvents selectorNome As System.Windows.Forms.RadioButton
    Friend WithEvents selectorCodigo As System.Windows.Forms.RadioButton
    Friend WithEvents tabela2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoPesquisar As System.Windows.Forms.Button
    Friend WithEvents textoPesquisa2 As System.Windows.Forms.TextBox
    Friend WithEvents selectorMostrarContratados As System.Windows.Forms.CheckBox
    Friend WithEvents RecarregarTabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoListar As System.Windows.Forms.Button
    Friend WithEvents botaoContratar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoEditar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoExcluir2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoContratar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoListar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
