<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F00MenuCategoriaGasto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F00MenuCategoriaGasto))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboNatureza = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.comboClasseFiltro = New System.Windows.Forms.ComboBox()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAddRubrica = New System.Windows.Forms.Button()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.botaoCancelarGravacao = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.botaoAdicionar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoEditar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoExcluir2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.notaoRecarregar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.painelTabela = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoClasse = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabela2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelFormulario = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoApelido = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.legendaValidaRubrica = New System.Windows.Forms.Label()
        Me.botaoNovaMicroCategoria = New System.Windows.Forms.PictureBox()
        Me.textoNatureza = New System.Windows.Forms.Label()
        Me.comboClasse = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.legendaDuplicacao = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.botaoExcluircomoAdministrador = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.painelTabela.SuspendLayout()
        Me.rodape.SuspendLayout()
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.painelFormulario.SuspendLayout()
        CType(Me.botaoNovaMicroCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.comboNatureza)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.botaoExcluir)
        Me.Panel1.Controls.Add(Me.comboClasseFiltro)
        Me.Panel1.Controls.Add(Me.botaoEditar)
        Me.Panel1.Controls.Add(Me.botaoAddRubrica)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(848, 41)
        Me.Panel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(303, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 25)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Natureza:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboNatureza
        '
        Me.comboNatureza.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNatureza.FormattingEnabled = True
        Me.comboNatureza.Items.AddRange(New Object() {"Receita", "Despesa", "Todas"})
        Me.comboNatureza.Location = New System.Drawing.Point(387, 9)
        Me.comboNatureza.Name = "comboNatureza"
        Me.comboNatureza.Size = New System.Drawing.Size(104, 25)
        Me.comboNatureza.TabIndex = 56
        Me.comboNatureza.Text = "Todas"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(497, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Classe:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.botaoExcluir.Location = New System.Drawing.Point(202, 4)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(95, 32)
        Me.botaoExcluir.TabIndex = 55
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'comboClasseFiltro
        '
        Me.comboClasseFiltro.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboClasseFiltro.FormattingEnabled = True
        Me.comboClasseFiltro.Items.AddRange(New Object() {"Receita", "Despesa", "Todas"})
        Me.comboClasseFiltro.Location = New System.Drawing.Point(556, 8)
        Me.comboClasseFiltro.Name = "comboClasseFiltro"
        Me.comboClasseFiltro.Size = New System.Drawing.Size(280, 25)
        Me.comboClasseFiltro.TabIndex = 0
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
        Me.botaoEditar.Location = New System.Drawing.Point(103, 4)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(93, 32)
        Me.botaoEditar.TabIndex = 54
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoAddRubrica
        '
        Me.botaoAddRubrica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddRubrica.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddRubrica.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddRubrica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddRubrica.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddRubrica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddRubrica.Image = CType(resources.GetObject("botaoAddRubrica.Image"), System.Drawing.Image)
        Me.botaoAddRubrica.Location = New System.Drawing.Point(4, 4)
        Me.botaoAddRubrica.Name = "botaoAddRubrica"
        Me.botaoAddRubrica.Size = New System.Drawing.Size(93, 32)
        Me.botaoAddRubrica.TabIndex = 53
        Me.botaoAddRubrica.Text = "Novo"
        Me.botaoAddRubrica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddRubrica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddRubrica.UseVisualStyleBackColor = True
        '
        'botaoGravar
        '
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoGravar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGravar.Image = CType(resources.GetObject("botaoGravar.Image"), System.Drawing.Image)
        Me.botaoGravar.Location = New System.Drawing.Point(5, 3)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(95, 32)
        Me.botaoGravar.TabIndex = 57
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'botaoCancelarGravacao
        '
        Me.botaoCancelarGravacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelarGravacao.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelarGravacao.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelarGravacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelarGravacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelarGravacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelarGravacao.Image = CType(resources.GetObject("botaoCancelarGravacao.Image"), System.Drawing.Image)
        Me.botaoCancelarGravacao.Location = New System.Drawing.Point(106, 3)
        Me.botaoCancelarGravacao.Name = "botaoCancelarGravacao"
        Me.botaoCancelarGravacao.Size = New System.Drawing.Size(113, 32)
        Me.botaoCancelarGravacao.TabIndex = 58
        Me.botaoCancelarGravacao.Text = "Cancelar"
        Me.botaoCancelarGravacao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelarGravacao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelarGravacao.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 450)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(848, 36)
        Me.Panel3.TabIndex = 2
        Me.Panel3.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoAdicionar2, Me.botaoEditar2, Me.botaoExcluir2, Me.notaoRecarregar2, Me.botaoExcluircomoAdministrador})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(295, 176)
        '
        'botaoAdicionar2
        '
        Me.botaoAdicionar2.Image = CType(resources.GetObject("botaoAdicionar2.Image"), System.Drawing.Image)
        Me.botaoAdicionar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoAdicionar2.Name = "botaoAdicionar2"
        Me.botaoAdicionar2.Size = New System.Drawing.Size(294, 30)
        Me.botaoAdicionar2.Text = "Novo registo"
        '
        'botaoEditar2
        '
        Me.botaoEditar2.Image = CType(resources.GetObject("botaoEditar2.Image"), System.Drawing.Image)
        Me.botaoEditar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoEditar2.Name = "botaoEditar2"
        Me.botaoEditar2.Size = New System.Drawing.Size(294, 30)
        Me.botaoEditar2.Text = "Editar registo"
        '
        'botaoExcluir2
        '
        Me.botaoExcluir2.Image = CType(resources.GetObject("botaoExcluir2.Image"), System.Drawing.Image)
        Me.botaoExcluir2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoExcluir2.Name = "botaoExcluir2"
        Me.botaoExcluir2.Size = New System.Drawing.Size(294, 30)
        Me.botaoExcluir2.Text = "Excluir registo"
        '
        'notaoRecarregar2
        '
        Me.notaoRecarregar2.Image = CType(resources.GetObject("notaoRecarregar2.Image"), System.Drawing.Image)
        Me.notaoRecarregar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.notaoRecarregar2.Name = "notaoRecarregar2"
        Me.notaoRecarregar2.Size = New System.Drawing.Size(294, 30)
        Me.notaoRecarregar2.Text = "Recarregar"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "EditarB24.png")
        Me.ImageList1.Images.SetKeyName(1, "ExcluirC24.png")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.painelTabela)
        Me.Panel2.Controls.Add(Me.painelFormulario)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(848, 409)
        Me.Panel2.TabIndex = 3
        '
        'painelTabela
        '
        Me.painelTabela.Controls.Add(Me.rodape)
        Me.painelTabela.Controls.Add(Me.tabela2)
        Me.painelTabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelTabela.Location = New System.Drawing.Point(0, 161)
        Me.painelTabela.Name = "painelTabela"
        Me.painelTabela.Size = New System.Drawing.Size(848, 248)
        Me.painelTabela.TabIndex = 1
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel2, Me.rodapeCodigoClasse})
        Me.rodape.Location = New System.Drawing.Point(0, 226)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(848, 22)
        Me.rodape.TabIndex = 57
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel1.Text = "Conta: "
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoCategoria.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel2.Text = "Classe:"
        '
        'rodapeCodigoClasse
        '
        Me.rodapeCodigoClasse.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoClasse.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoClasse.Name = "rodapeCodigoClasse"
        Me.rodapeCodigoClasse.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoClasse.Text = "Vazio"
        '
        'tabela2
        '
        Me.tabela2.AllowUserToAddRows = False
        Me.tabela2.AllowUserToDeleteRows = False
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
        Me.tabela2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.Column4, Me.Column7, Me.Column6})
        Me.tabela2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.tabela2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela2.DoubleBuffered = True
        Me.tabela2.EnableHeadersVisualStyles = False
        Me.tabela2.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabela2.HeaderForeColor = System.Drawing.Color.White
        Me.tabela2.Location = New System.Drawing.Point(0, 0)
        Me.tabela2.Name = "tabela2"
        Me.tabela2.ReadOnly = True
        Me.tabela2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.tabela2.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabela2.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.tabela2.RowTemplate.Height = 30
        Me.tabela2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela2.Size = New System.Drawing.Size(848, 248)
        Me.tabela2.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 50
        '
        'Column2
        '
        Me.Column2.HeaderText = "Id"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.HeaderText = "NOME DA CONTA"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 350
        '
        'Column5
        '
        Me.Column5.HeaderText = "CLASSE"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 300
        '
        'Column4
        '
        Me.Column4.HeaderText = "NATUREZA"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 120
        '
        'Column7
        '
        Me.Column7.HeaderText = "Padrão"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'Column6
        '
        Me.Column6.HeaderText = "Rubricas"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        '
        'painelFormulario
        '
        Me.painelFormulario.BackColor = System.Drawing.Color.White
        Me.painelFormulario.Controls.Add(Me.Label3)
        Me.painelFormulario.Controls.Add(Me.textoApelido)
        Me.painelFormulario.Controls.Add(Me.Label1)
        Me.painelFormulario.Controls.Add(Me.legendaValidaRubrica)
        Me.painelFormulario.Controls.Add(Me.botaoNovaMicroCategoria)
        Me.painelFormulario.Controls.Add(Me.textoNatureza)
        Me.painelFormulario.Controls.Add(Me.comboClasse)
        Me.painelFormulario.Controls.Add(Me.Label5)
        Me.painelFormulario.Controls.Add(Me.legendaDuplicacao)
        Me.painelFormulario.Controls.Add(Me.botaoGravar)
        Me.painelFormulario.Controls.Add(Me.botaoCancelarGravacao)
        Me.painelFormulario.Controls.Add(Me.textoDesignacao)
        Me.painelFormulario.Controls.Add(Me.Label20)
        Me.painelFormulario.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelFormulario.Location = New System.Drawing.Point(0, 0)
        Me.painelFormulario.Name = "painelFormulario"
        Me.painelFormulario.Size = New System.Drawing.Size(848, 161)
        Me.painelFormulario.TabIndex = 0
        Me.painelFormulario.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(422, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 26)
        Me.Label3.TabIndex = 327
        Me.Label3.Text = "Nome curto que aparece nos documentos (até 20 dígitos)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoApelido
        '
        Me.textoApelido.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoApelido.Location = New System.Drawing.Point(113, 105)
        Me.textoApelido.MaxLength = 20
        Me.textoApelido.Name = "textoApelido"
        Me.textoApelido.Size = New System.Drawing.Size(303, 26)
        Me.textoApelido.TabIndex = 326
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 26)
        Me.Label1.TabIndex = 325
        Me.Label1.Text = "APELIDO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValidaRubrica
        '
        Me.legendaValidaRubrica.BackColor = System.Drawing.Color.White
        Me.legendaValidaRubrica.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaValidaRubrica.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaRubrica.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaRubrica.Location = New System.Drawing.Point(0, 139)
        Me.legendaValidaRubrica.Name = "legendaValidaRubrica"
        Me.legendaValidaRubrica.Size = New System.Drawing.Size(848, 22)
        Me.legendaValidaRubrica.TabIndex = 324
        Me.legendaValidaRubrica.Text = "Já usou esta rubrica, não poderá alterar sua classe/natureza."
        Me.legendaValidaRubrica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidaRubrica.Visible = False
        '
        'botaoNovaMicroCategoria
        '
        Me.botaoNovaMicroCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovaMicroCategoria.Image = CType(resources.GetObject("botaoNovaMicroCategoria.Image"), System.Drawing.Image)
        Me.botaoNovaMicroCategoria.Location = New System.Drawing.Point(605, 42)
        Me.botaoNovaMicroCategoria.Name = "botaoNovaMicroCategoria"
        Me.botaoNovaMicroCategoria.Size = New System.Drawing.Size(26, 25)
        Me.botaoNovaMicroCategoria.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoNovaMicroCategoria.TabIndex = 323
        Me.botaoNovaMicroCategoria.TabStop = False
        '
        'textoNatureza
        '
        Me.textoNatureza.BackColor = System.Drawing.Color.White
        Me.textoNatureza.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNatureza.Location = New System.Drawing.Point(637, 43)
        Me.textoNatureza.Name = "textoNatureza"
        Me.textoNatureza.Size = New System.Drawing.Size(112, 22)
        Me.textoNatureza.TabIndex = 205
        Me.textoNatureza.Text = "-------"
        Me.textoNatureza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboClasse
        '
        Me.comboClasse.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboClasse.FormattingEnabled = True
        Me.comboClasse.Items.AddRange(New Object() {"Entrada", "Saída"})
        Me.comboClasse.Location = New System.Drawing.Point(113, 42)
        Me.comboClasse.Name = "comboClasse"
        Me.comboClasse.Size = New System.Drawing.Size(479, 25)
        Me.comboClasse.TabIndex = 204
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 25)
        Me.Label5.TabIndex = 203
        Me.Label5.Text = "CLASSE:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaDuplicacao
        '
        Me.legendaDuplicacao.BackColor = System.Drawing.Color.White
        Me.legendaDuplicacao.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDuplicacao.ForeColor = System.Drawing.Color.Red
        Me.legendaDuplicacao.Location = New System.Drawing.Point(603, 80)
        Me.legendaDuplicacao.Name = "legendaDuplicacao"
        Me.legendaDuplicacao.Size = New System.Drawing.Size(163, 15)
        Me.legendaDuplicacao.TabIndex = 198
        Me.legendaDuplicacao.Text = "Esta conta já existe"
        Me.legendaDuplicacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaDuplicacao.Visible = False
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(113, 73)
        Me.textoDesignacao.MaxLength = 45
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(479, 26)
        Me.textoDesignacao.TabIndex = 197
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(9, 73)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(98, 26)
        Me.Label20.TabIndex = 191
        Me.Label20.Text = "CONTA:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoExcluircomoAdministrador
        '
        Me.botaoExcluircomoAdministrador.Name = "botaoExcluircomoAdministrador"
        Me.botaoExcluircomoAdministrador.Size = New System.Drawing.Size(294, 30)
        Me.botaoExcluircomoAdministrador.Text = "Excluir (Como Administrador)"
        '
        'F00MenuCategoriaGasto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(848, 486)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F00MenuCategoriaGasto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO-GESTÃO/Registo de Contas (Rubricas)"
        Me.Panel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.painelTabela.ResumeLayout(False)
        Me.painelTabela.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.painelFormulario.ResumeLayout(False)
        Me.painelFormulario.PerformLayout()
        CType(Me.botaoNovaMicroCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents botaoAdicionar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents comboClasseFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents botaoAddRubrica As System.Windows.Forms.Button
    Friend WithEvents notaoRecarregar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoEditar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoExcluir2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabela2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents painelTabela As System.Windows.Forms.Panel
    Friend WithEvents painelFormulario As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents botaoCancelarGravacao As System.Windows.Forms.Button
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaDuplicacao As System.Windows.Forms.Label
    Friend WithEvents comboClasse As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoClasse As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoNatureza As System.Windows.Forms.Label
    Friend WithEvents botaoNovaMicroCategoria As System.Windows.Forms.PictureBox
    Friend WithEvents legendaValidaRubrica As System.Windows.Forms.Label
    Friend WithEvents textoApelido As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboNatureza As System.Windows.Forms.ComboBox
    Friend WithEvents botaoExcluircomoAdministrador As System.Windows.Forms.ToolStripMenuItem
End Class
