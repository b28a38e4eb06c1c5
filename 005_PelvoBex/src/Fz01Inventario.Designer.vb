<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz01Inventario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz01Inventario))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panelPaginaLivro = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.botaoVerHistorico = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoVerPreInventario = New System.Windows.Forms.Button()
        Me.botaoVerInventario = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoRubricar2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rodapeCima = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPagina = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeExistePaginaActualizada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaReponsavel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeControlaHoras = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tabela_Funcionario = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoEditar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoExcluir2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoFolha2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoTituloVencimento = New System.Windows.Forms.ToolStripMenuItem()
        Me.REcarregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panelPaginaLivro.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.rodapeCima.SuspendLayout()
        CType(Me.Tabela_Funcionario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelPaginaLivro
        '
        Me.panelPaginaLivro.BackColor = System.Drawing.Color.White
        Me.panelPaginaLivro.Controls.Add(Me.Panel4)
        Me.panelPaginaLivro.Controls.Add(Me.Panel3)
        Me.panelPaginaLivro.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelPaginaLivro.Location = New System.Drawing.Point(0, 0)
        Me.panelPaginaLivro.Name = "panelPaginaLivro"
        Me.panelPaginaLivro.Size = New System.Drawing.Size(1035, 48)
        Me.panelPaginaLivro.TabIndex = 23
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.botaoVerHistorico)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(857, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(178, 48)
        Me.Panel4.TabIndex = 37
        '
        'botaoVerHistorico
        '
        Me.botaoVerHistorico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVerHistorico.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoVerHistorico.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoVerHistorico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoVerHistorico.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerHistorico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoVerHistorico.Image = CType(resources.GetObject("botaoVerHistorico.Image"), System.Drawing.Image)
        Me.botaoVerHistorico.Location = New System.Drawing.Point(6, 7)
        Me.botaoVerHistorico.Name = "botaoVerHistorico"
        Me.botaoVerHistorico.Size = New System.Drawing.Size(130, 34)
        Me.botaoVerHistorico.TabIndex = 42
        Me.botaoVerHistorico.Text = "Ver Histórico"
        Me.botaoVerHistorico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoVerHistorico.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoVerHistorico.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.botaoVerPreInventario)
        Me.Panel3.Controls.Add(Me.botaoVerInventario)
        Me.Panel3.Controls.Add(Me.botaoExcluir)
        Me.Panel3.Controls.Add(Me.botaoEditar)
        Me.Panel3.Controls.Add(Me.botaoRubricar2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(857, 48)
        Me.Panel3.TabIndex = 36
        '
        'botaoVerPreInventario
        '
        Me.botaoVerPreInventario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVerPreInventario.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoVerPreInventario.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoVerPreInventario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoVerPreInventario.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerPreInventario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoVerPreInventario.Image = CType(resources.GetObject("botaoVerPreInventario.Image"), System.Drawing.Image)
        Me.botaoVerPreInventario.Location = New System.Drawing.Point(465, 5)
        Me.botaoVerPreInventario.Name = "botaoVerPreInventario"
        Me.botaoVerPreInventario.Size = New System.Drawing.Size(167, 35)
        Me.botaoVerPreInventario.TabIndex = 48
        Me.botaoVerPreInventario.Text = "Ver Pré-Inventário"
        Me.botaoVerPreInventario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoVerPreInventario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoVerPreInventario.UseVisualStyleBackColor = True
        '
        'botaoVerInventario
        '
        Me.botaoVerInventario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVerInventario.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoVerInventario.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoVerInventario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoVerInventario.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerInventario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoVerInventario.Image = CType(resources.GetObject("botaoVerInventario.Image"), System.Drawing.Image)
        Me.botaoVerInventario.Location = New System.Drawing.Point(638, 5)
        Me.botaoVerInventario.Name = "botaoVerInventario"
        Me.botaoVerInventario.Size = New System.Drawing.Size(144, 35)
        Me.botaoVerInventario.TabIndex = 47
        Me.botaoVerInventario.Text = "Ver Inventário"
        Me.botaoVerInventario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoVerInventario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoVerInventario.UseVisualStyleBackColor = True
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
        Me.botaoExcluir.Location = New System.Drawing.Point(103, 5)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(96, 35)
        Me.botaoExcluir.TabIndex = 46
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
        Me.botaoEditar.Location = New System.Drawing.Point(237, 5)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(104, 35)
        Me.botaoEditar.TabIndex = 45
        Me.botaoEditar.Text = "Executar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoRubricar2
        '
        Me.botaoRubricar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRubricar2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRubricar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRubricar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRubricar2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRubricar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRubricar2.Image = CType(resources.GetObject("botaoRubricar2.Image"), System.Drawing.Image)
        Me.botaoRubricar2.Location = New System.Drawing.Point(14, 5)
        Me.botaoRubricar2.Name = "botaoRubricar2"
        Me.botaoRubricar2.Size = New System.Drawing.Size(83, 35)
        Me.botaoRubricar2.TabIndex = 43
        Me.botaoRubricar2.Text = "Novo"
        Me.botaoRubricar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRubricar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRubricar2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.panelPaginaLivro)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1035, 623)
        Me.Panel1.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1035, 575)
        Me.Panel2.TabIndex = 25
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rodapeCima)
        Me.Panel6.Controls.Add(Me.Tabela_Funcionario)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1035, 537)
        Me.Panel6.TabIndex = 2
        '
        'rodapeCima
        '
        Me.rodapeCima.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeCodigoPagina, Me.ToolStripStatusLabel3, Me.rodapeExistePaginaActualizada, Me.ToolStripStatusLabel1, Me.legendaReponsavel, Me.ToolStripStatusLabel4, Me.rodapeControlaHoras})
        Me.rodapeCima.Location = New System.Drawing.Point(0, 515)
        Me.rodapeCima.Name = "rodapeCima"
        Me.rodapeCima.Size = New System.Drawing.Size(1035, 22)
        Me.rodapeCima.TabIndex = 34
        Me.rodapeCima.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel2.Text = "Página: "
        '
        'rodapeCodigoPagina
        '
        Me.rodapeCodigoPagina.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPagina.Name = "rodapeCodigoPagina"
        Me.rodapeCodigoPagina.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoPagina.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(142, 17)
        Me.ToolStripStatusLabel3.Text = "There are page for today: "
        '
        'rodapeExistePaginaActualizada
        '
        Me.rodapeExistePaginaActualizada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeExistePaginaActualizada.Name = "rodapeExistePaginaActualizada"
        Me.rodapeExistePaginaActualizada.Size = New System.Drawing.Size(42, 17)
        Me.rodapeExistePaginaActualizada.Text = "Empty"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(102, 17)
        Me.ToolStripStatusLabel1.Text = "    O Responsável: "
        '
        'legendaReponsavel
        '
        Me.legendaReponsavel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaReponsavel.Name = "legendaReponsavel"
        Me.legendaReponsavel.Size = New System.Drawing.Size(36, 17)
        Me.legendaReponsavel.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(102, 17)
        Me.ToolStripStatusLabel4.Text = "   Controla Horas: "
        '
        'rodapeControlaHoras
        '
        Me.rodapeControlaHoras.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeControlaHoras.Name = "rodapeControlaHoras"
        Me.rodapeControlaHoras.Size = New System.Drawing.Size(36, 17)
        Me.rodapeControlaHoras.Text = "Vazio"
        '
        'Tabela_Funcionario
        '
        Me.Tabela_Funcionario.AllowUserToAddRows = False
        Me.Tabela_Funcionario.AllowUserToDeleteRows = False
        Me.Tabela_Funcionario.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela_Funcionario.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Tabela_Funcionario.BackgroundColor = System.Drawing.Color.White
        Me.Tabela_Funcionario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela_Funcionario.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela_Funcionario.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Tabela_Funcionario.ColumnHeadersHeight = 22
        Me.Tabela_Funcionario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column8, Me.Column6, Me.Column4, Me.Column5, Me.Column7, Me.Column9})
        Me.Tabela_Funcionario.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tabela_Funcionario.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tabela_Funcionario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela_Funcionario.DoubleBuffered = True
        Me.Tabela_Funcionario.EnableHeadersVisualStyles = False
        Me.Tabela_Funcionario.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela_Funcionario.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela_Funcionario.Location = New System.Drawing.Point(0, 0)
        Me.Tabela_Funcionario.Name = "Tabela_Funcionario"
        Me.Tabela_Funcionario.ReadOnly = True
        Me.Tabela_Funcionario.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela_Funcionario.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Tabela_Funcionario.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela_Funcionario.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Tabela_Funcionario.RowTemplate.Height = 27
        Me.Tabela_Funcionario.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela_Funcionario.Size = New System.Drawing.Size(1035, 537)
        Me.Tabela_Funcionario.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem, Me.botaoEditar2, Me.botaoExcluir2, Me.botaoFolha2, Me.botaoTituloVencimento, Me.REcarregarToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(256, 184)
        '
        'AdicionarTodosFuncionáriosNoLivroToolStripMenuItem
        '
        Me.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.Image = CType(resources.GetObject("AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.Name = "AdicionarTodosFuncionáriosNoLivroToolStripMenuItem"
        Me.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.Size = New System.Drawing.Size(255, 30)
        Me.AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.Text = "Novo processamento"
        '
        'botaoEditar2
        '
        Me.botaoEditar2.Image = CType(resources.GetObject("botaoEditar2.Image"), System.Drawing.Image)
        Me.botaoEditar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoEditar2.Name = "botaoEditar2"
        Me.botaoEditar2.Size = New System.Drawing.Size(255, 30)
        Me.botaoEditar2.Text = "Editar este registo"
        '
        'botaoExcluir2
        '
        Me.botaoExcluir2.Image = CType(resources.GetObject("botaoExcluir2.Image"), System.Drawing.Image)
        Me.botaoExcluir2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoExcluir2.Name = "botaoExcluir2"
        Me.botaoExcluir2.Size = New System.Drawing.Size(255, 30)
        Me.botaoExcluir2.Text = "Excluir este registo"
        '
        'botaoFolha2
        '
        Me.botaoFolha2.Image = CType(resources.GetObject("botaoFolha2.Image"), System.Drawing.Image)
        Me.botaoFolha2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoFolha2.Name = "botaoFolha2"
        Me.botaoFolha2.Size = New System.Drawing.Size(255, 30)
        Me.botaoFolha2.Text = "Ver folha de salário"
        '
        'botaoTituloVencimento
        '
        Me.botaoTituloVencimento.Image = CType(resources.GetObject("botaoTituloVencimento.Image"), System.Drawing.Image)
        Me.botaoTituloVencimento.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoTituloVencimento.Name = "botaoTituloVencimento"
        Me.botaoTituloVencimento.Size = New System.Drawing.Size(255, 30)
        Me.botaoTituloVencimento.Text = "Título de vencimento"
        '
        'REcarregarToolStripMenuItem
        '
        Me.REcarregarToolStripMenuItem.Image = CType(resources.GetObject("REcarregarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.REcarregarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.REcarregarToolStripMenuItem.Name = "REcarregarToolStripMenuItem"
        Me.REcarregarToolStripMenuItem.Size = New System.Drawing.Size(255, 30)
        Me.REcarregarToolStripMenuItem.Text = "Recarregar tabela"
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 537)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1035, 38)
        Me.Panel5.TabIndex = 1
        Me.Panel5.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "EditarB24.png")
        Me.ImageList1.Images.SetKeyName(1, "BomVerdeA24.png")
        Me.ImageList1.Images.SetKeyName(2, "CalandarioA24.png")
        '
        'Column1
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 45
        '
        'Column2
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column2.HeaderText = "ID"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.HeaderText = "DESCRIÇÃO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 400
        '
        'Column8
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column8.HeaderText = "DATA"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 110
        '
        'Column6
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column6.HeaderText = "PRODUTOS"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 90
        '
        'Column4
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column4.HeaderText = "EXECUÇÃO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 90
        '
        'Column5
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column5.HeaderText = "HISTÓRICO"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 450
        '
        'Column7
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column7.HeaderText = "TaxaExecussao"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'Column9
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column9.HeaderText = "Confirmado"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Fz01Inventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fz01Inventario"
        Me.Size = New System.Drawing.Size(1035, 623)
        Me.panelPaginaLivro.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.rodapeCima.ResumeLayout(False)
        Me.rodapeCima.PerformLayout()
        CType(Me.Tabela_Funcionario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelPaginaLivro As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Tabela_Funcionario As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents REcarregarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents botaoRubricar2 As System.Windows.Forms.Button
    Friend WithEvents botaoVerHistorico As System.Windows.Forms.Button
    Friend WithEvents rodapeCima As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPagina As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExistePaginaActualizada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaReponsavel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeControlaHoras As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoFolha2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdicionarTodosFuncionáriosNoLivroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoEditar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoTituloVencimento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoVerPreInventario As System.Windows.Forms.Button
    Friend WithEvents botaoVerInventario As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
