<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTodasRubricas99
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
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTodasRubricas99))
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.contentorQuintalgeral = New System.Windows.Forms.Panel()
        Me.contentorQuntalCentro = New System.Windows.Forms.Panel()
        Me.contentorCasaDespesas = New System.Windows.Forms.Panel()
        Me.contantorTabelaDespesas = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.tabelaDespesas = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdicionarRubricasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirRubricaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.textoPesquisaDespesa = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.contentorTopoDespesas = New System.Windows.Forms.Panel()
        Me.tituloDespesas = New System.Windows.Forms.Label()
        Me.contentorCasaReceitas = New System.Windows.Forms.Panel()
        Me.contentorTabelaReceitas = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.tabelaReceitas = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RecarregarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoEditar1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerRegistosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdicionarRubricasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirRubricaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.textoPesquisaReceita = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.contentorTopoReceitas = New System.Windows.Forms.Panel()
        Me.tituloReceitas = New System.Windows.Forms.Label()
        Me.contentorQuintalRodape = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.legendaSaldo = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaSaldoSaidas = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.legendaDespesasPrevistas = New System.Windows.Forms.Label()
        Me.legendaDespesasExecutadas = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.legendaSaldoEntradas = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.legendaReceitasPrevistas = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.legendaReceitasExecutadas = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoOrcamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaldoEntrada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaldoSaida = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaldoGeral = New System.Windows.Forms.ToolStripStatusLabel()
        Me.contentorQuintalTopo = New System.Windows.Forms.Panel()
        Me.tituloGeral = New System.Windows.Forms.Label()
        Me.contentorQuintalgeral.SuspendLayout()
        Me.contentorQuntalCentro.SuspendLayout()
        Me.contentorCasaDespesas.SuspendLayout()
        Me.contantorTabelaDespesas.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.tabelaDespesas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.contentorTopoDespesas.SuspendLayout()
        Me.contentorCasaReceitas.SuspendLayout()
        Me.contentorTabelaReceitas.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.tabelaReceitas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.contentorTopoReceitas.SuspendLayout()
        Me.contentorQuintalRodape.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.contentorQuintalTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorQuintalgeral
        '
        Me.contentorQuintalgeral.Controls.Add(Me.contentorQuntalCentro)
        Me.contentorQuintalgeral.Controls.Add(Me.contentorQuintalRodape)
        Me.contentorQuintalgeral.Controls.Add(Me.contentorQuintalTopo)
        Me.contentorQuintalgeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorQuintalgeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorQuintalgeral.Name = "contentorQuintalgeral"
        Me.contentorQuintalgeral.Size = New System.Drawing.Size(1222, 588)
        Me.contentorQuintalgeral.TabIndex = 0
        '
        'contentorQuntalCentro
        '
        Me.contentorQuntalCentro.Controls.Add(Me.contentorCasaDespesas)
        Me.contentorQuntalCentro.Controls.Add(Me.contentorCasaReceitas)
        Me.contentorQuntalCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorQuntalCentro.Location = New System.Drawing.Point(0, 25)
        Me.contentorQuntalCentro.Name = "contentorQuntalCentro"
        Me.contentorQuntalCentro.Size = New System.Drawing.Size(1222, 457)
        Me.contentorQuntalCentro.TabIndex = 2
        '
        'contentorCasaDespesas
        '
        Me.contentorCasaDespesas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.contentorCasaDespesas.Controls.Add(Me.contantorTabelaDespesas)
        Me.contentorCasaDespesas.Controls.Add(Me.contentorTopoDespesas)
        Me.contentorCasaDespesas.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorCasaDespesas.Location = New System.Drawing.Point(588, 0)
        Me.contentorCasaDespesas.Name = "contentorCasaDespesas"
        Me.contentorCasaDespesas.Size = New System.Drawing.Size(634, 457)
        Me.contentorCasaDespesas.TabIndex = 2
        '
        'contantorTabelaDespesas
        '
        Me.contantorTabelaDespesas.Controls.Add(Me.Panel5)
        Me.contantorTabelaDespesas.Controls.Add(Me.Panel4)
        Me.contantorTabelaDespesas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contantorTabelaDespesas.Location = New System.Drawing.Point(0, 26)
        Me.contantorTabelaDespesas.Name = "contantorTabelaDespesas"
        Me.contantorTabelaDespesas.Size = New System.Drawing.Size(634, 431)
        Me.contantorTabelaDespesas.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.Controls.Add(Me.tabelaDespesas)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(634, 405)
        Me.Panel5.TabIndex = 16
        '
        'tabelaDespesas
        '
        Me.tabelaDespesas.AllowUserToAddRows = False
        Me.tabelaDespesas.AllowUserToDeleteRows = False
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaDespesas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle36
        Me.tabelaDespesas.BackgroundColor = System.Drawing.Color.White
        Me.tabelaDespesas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaDespesas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaDespesas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.tabelaDespesas.ColumnHeadersHeight = 19
        Me.tabelaDespesas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column5, Me.DataGridViewTextBoxColumn5, Me.Column6, Me.Column8})
        Me.tabelaDespesas.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaDespesas.DefaultCellStyle = DataGridViewCellStyle37
        Me.tabelaDespesas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaDespesas.DoubleBuffered = True
        Me.tabelaDespesas.EnableHeadersVisualStyles = False
        Me.tabelaDespesas.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabelaDespesas.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaDespesas.Location = New System.Drawing.Point(0, 0)
        Me.tabelaDespesas.Name = "tabelaDespesas"
        Me.tabelaDespesas.ReadOnly = True
        Me.tabelaDespesas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaDespesas.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.tabelaDespesas.RowHeadersVisible = False
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaDespesas.RowsDefaultCellStyle = DataGridViewCellStyle31
        Me.tabelaDespesas.RowTemplate.Height = 30
        Me.tabelaDespesas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaDespesas.Size = New System.Drawing.Size(634, 405)
        Me.tabelaDespesas.TabIndex = 112
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn2.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn3.HeaderText = "DESCRIÇÃO"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn4.HeaderText = "VAL. PREVISTO"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 130
        '
        'Column5
        '
        Me.Column5.HeaderText = "Realizado"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn5.HeaderText = "VAL. DISPONÍVEL"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 130
        '
        'Column6
        '
        Me.Column6.HeaderText = "ESTADO"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        '
        'Column8
        '
        Me.Column8.HeaderText = "CategoriaGasto"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.AdicionarRubricasToolStripMenuItem1, Me.ExcluirRubricaToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(224, 154)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(223, 30)
        Me.ToolStripMenuItem1.Text = "Recarregar tabela"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(223, 30)
        Me.ToolStripMenuItem2.Text = "Editar Rubrica"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(223, 30)
        Me.ToolStripMenuItem3.Text = "Ver Registos "
        '
        'AdicionarRubricasToolStripMenuItem1
        '
        Me.AdicionarRubricasToolStripMenuItem1.Name = "AdicionarRubricasToolStripMenuItem1"
        Me.AdicionarRubricasToolStripMenuItem1.Size = New System.Drawing.Size(223, 30)
        Me.AdicionarRubricasToolStripMenuItem1.Text = "Adicionar Rubricas"
        '
        'ExcluirRubricaToolStripMenuItem
        '
        Me.ExcluirRubricaToolStripMenuItem.Name = "ExcluirRubricaToolStripMenuItem"
        Me.ExcluirRubricaToolStripMenuItem.Size = New System.Drawing.Size(223, 30)
        Me.ExcluirRubricaToolStripMenuItem.Text = "Excluir Rubrica"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.Controls.Add(Me.textoPesquisaDespesa)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 405)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(634, 26)
        Me.Panel4.TabIndex = 15
        '
        'textoPesquisaDespesa
        '
        Me.textoPesquisaDespesa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoPesquisaDespesa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisaDespesa.Location = New System.Drawing.Point(218, 0)
        Me.textoPesquisaDespesa.Name = "textoPesquisaDespesa"
        Me.textoPesquisaDespesa.Size = New System.Drawing.Size(416, 23)
        Me.textoPesquisaDespesa.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(218, 26)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Pesquisar por nome:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorTopoDespesas
        '
        Me.contentorTopoDespesas.Controls.Add(Me.tituloDespesas)
        Me.contentorTopoDespesas.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopoDespesas.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopoDespesas.Name = "contentorTopoDespesas"
        Me.contentorTopoDespesas.Size = New System.Drawing.Size(634, 26)
        Me.contentorTopoDespesas.TabIndex = 2
        '
        'tituloDespesas
        '
        Me.tituloDespesas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tituloDespesas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tituloDespesas.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tituloDespesas.Location = New System.Drawing.Point(0, 0)
        Me.tituloDespesas.Name = "tituloDespesas"
        Me.tituloDespesas.Size = New System.Drawing.Size(634, 26)
        Me.tituloDespesas.TabIndex = 3
        Me.tituloDespesas.Text = "REBRICAS DE DESPESAS"
        Me.tituloDespesas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorCasaReceitas
        '
        Me.contentorCasaReceitas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.contentorCasaReceitas.Controls.Add(Me.contentorTabelaReceitas)
        Me.contentorCasaReceitas.Controls.Add(Me.contentorTopoReceitas)
        Me.contentorCasaReceitas.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorCasaReceitas.Location = New System.Drawing.Point(0, 0)
        Me.contentorCasaReceitas.Name = "contentorCasaReceitas"
        Me.contentorCasaReceitas.Size = New System.Drawing.Size(580, 457)
        Me.contentorCasaReceitas.TabIndex = 1
        '
        'contentorTabelaReceitas
        '
        Me.contentorTabelaReceitas.Controls.Add(Me.Panel6)
        Me.contentorTabelaReceitas.Controls.Add(Me.Panel7)
        Me.contentorTabelaReceitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorTabelaReceitas.Location = New System.Drawing.Point(0, 26)
        Me.contentorTabelaReceitas.Name = "contentorTabelaReceitas"
        Me.contentorTabelaReceitas.Size = New System.Drawing.Size(580, 431)
        Me.contentorTabelaReceitas.TabIndex = 3
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel6.Controls.Add(Me.tabelaReceitas)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(580, 405)
        Me.Panel6.TabIndex = 114
        '
        'tabelaReceitas
        '
        Me.tabelaReceitas.AllowUserToAddRows = False
        Me.tabelaReceitas.AllowUserToDeleteRows = False
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaReceitas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.tabelaReceitas.BackgroundColor = System.Drawing.Color.White
        Me.tabelaReceitas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaReceitas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaReceitas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.tabelaReceitas.ColumnHeadersHeight = 19
        Me.tabelaReceitas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column1, Me.Column12, Me.Column2, Me.Column3, Me.Column4, Me.Column7})
        Me.tabelaReceitas.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaReceitas.DefaultCellStyle = DataGridViewCellStyle28
        Me.tabelaReceitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaReceitas.DoubleBuffered = True
        Me.tabelaReceitas.EnableHeadersVisualStyles = False
        Me.tabelaReceitas.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabelaReceitas.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaReceitas.Location = New System.Drawing.Point(0, 0)
        Me.tabelaReceitas.Name = "tabelaReceitas"
        Me.tabelaReceitas.ReadOnly = True
        Me.tabelaReceitas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaReceitas.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.tabelaReceitas.RowHeadersVisible = False
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaReceitas.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.tabelaReceitas.RowTemplate.Height = 30
        Me.tabelaReceitas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaReceitas.Size = New System.Drawing.Size(580, 405)
        Me.tabelaReceitas.TabIndex = 111
        '
        'Column9
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'Column10
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column10.HeaderText = "Id"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        Me.Column10.Width = 60
        '
        'Column1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "DESCRIÇÃO"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 150
        '
        'Column12
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column12.HeaderText = "VAL. PREVISTO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 130
        '
        'Column2
        '
        Me.Column2.HeaderText = "Realizado"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column3.HeaderText = "SUPER ABITE"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 130
        '
        'Column4
        '
        Me.Column4.HeaderText = "Estado"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        '
        'Column7
        '
        Me.Column7.HeaderText = "CategoriaGasto"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecarregarTabelaToolStripMenuItem, Me.botaoEditar1, Me.VerRegistosToolStripMenuItem, Me.AdicionarRubricasToolStripMenuItem, Me.ExcluirRubricaToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(224, 154)
        '
        'RecarregarTabelaToolStripMenuItem
        '
        Me.RecarregarTabelaToolStripMenuItem.Image = CType(resources.GetObject("RecarregarTabelaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarTabelaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarTabelaToolStripMenuItem.Name = "RecarregarTabelaToolStripMenuItem"
        Me.RecarregarTabelaToolStripMenuItem.Size = New System.Drawing.Size(223, 30)
        Me.RecarregarTabelaToolStripMenuItem.Text = "Recarregar tabela"
        '
        'botaoEditar1
        '
        Me.botaoEditar1.Image = CType(resources.GetObject("botaoEditar1.Image"), System.Drawing.Image)
        Me.botaoEditar1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoEditar1.Name = "botaoEditar1"
        Me.botaoEditar1.Size = New System.Drawing.Size(223, 30)
        Me.botaoEditar1.Text = "Editar Rubrica"
        '
        'VerRegistosToolStripMenuItem
        '
        Me.VerRegistosToolStripMenuItem.Image = CType(resources.GetObject("VerRegistosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerRegistosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerRegistosToolStripMenuItem.Name = "VerRegistosToolStripMenuItem"
        Me.VerRegistosToolStripMenuItem.Size = New System.Drawing.Size(223, 30)
        Me.VerRegistosToolStripMenuItem.Text = "Ver Registos "
        '
        'AdicionarRubricasToolStripMenuItem
        '
        Me.AdicionarRubricasToolStripMenuItem.Name = "AdicionarRubricasToolStripMenuItem"
        Me.AdicionarRubricasToolStripMenuItem.Size = New System.Drawing.Size(223, 30)
        Me.AdicionarRubricasToolStripMenuItem.Text = "Adicionar Rubricas"
        '
        'ExcluirRubricaToolStripMenuItem1
        '
        Me.ExcluirRubricaToolStripMenuItem1.Name = "ExcluirRubricaToolStripMenuItem1"
        Me.ExcluirRubricaToolStripMenuItem1.Size = New System.Drawing.Size(223, 30)
        Me.ExcluirRubricaToolStripMenuItem1.Text = "Excluir Rubrica"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.Controls.Add(Me.textoPesquisaReceita)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 405)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(580, 26)
        Me.Panel7.TabIndex = 113
        '
        'textoPesquisaReceita
        '
        Me.textoPesquisaReceita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoPesquisaReceita.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisaReceita.Location = New System.Drawing.Point(218, 0)
        Me.textoPesquisaReceita.Name = "textoPesquisaReceita"
        Me.textoPesquisaReceita.Size = New System.Drawing.Size(362, 23)
        Me.textoPesquisaReceita.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(218, 26)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Perquisar por nome:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorTopoReceitas
        '
        Me.contentorTopoReceitas.Controls.Add(Me.tituloReceitas)
        Me.contentorTopoReceitas.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopoReceitas.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopoReceitas.Name = "contentorTopoReceitas"
        Me.contentorTopoReceitas.Size = New System.Drawing.Size(580, 26)
        Me.contentorTopoReceitas.TabIndex = 2
        '
        'tituloReceitas
        '
        Me.tituloReceitas.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tituloReceitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tituloReceitas.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tituloReceitas.Location = New System.Drawing.Point(0, 0)
        Me.tituloReceitas.Name = "tituloReceitas"
        Me.tituloReceitas.Size = New System.Drawing.Size(580, 26)
        Me.tituloReceitas.TabIndex = 2
        Me.tituloReceitas.Text = "REBRICAS DE RECEITAS"
        Me.tituloReceitas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorQuintalRodape
        '
        Me.contentorQuintalRodape.Controls.Add(Me.Panel3)
        Me.contentorQuintalRodape.Controls.Add(Me.Panel2)
        Me.contentorQuintalRodape.Controls.Add(Me.Panel1)
        Me.contentorQuintalRodape.Controls.Add(Me.StatusStrip1)
        Me.contentorQuintalRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorQuintalRodape.Location = New System.Drawing.Point(0, 482)
        Me.contentorQuintalRodape.Name = "contentorQuintalRodape"
        Me.contentorQuintalRodape.Size = New System.Drawing.Size(1222, 106)
        Me.contentorQuintalRodape.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.legendaSaldo)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(418, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(364, 84)
        Me.Panel3.TabIndex = 14
        '
        'legendaSaldo
        '
        Me.legendaSaldo.BackColor = System.Drawing.Color.Transparent
        Me.legendaSaldo.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaSaldo.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldo.Location = New System.Drawing.Point(0, 25)
        Me.legendaSaldo.Name = "legendaSaldo"
        Me.legendaSaldo.Size = New System.Drawing.Size(364, 35)
        Me.legendaSaldo.TabIndex = 11
        Me.legendaSaldo.Text = "0000.0000"
        Me.legendaSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaSaldo.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(364, 25)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "SALDO GERAL"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.legendaSaldoSaidas)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.legendaDespesasPrevistas)
        Me.Panel2.Controls.Add(Me.legendaDespesasExecutadas)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(782, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(440, 84)
        Me.Panel2.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(303, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 22)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "SALDO"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaSaldoSaidas
        '
        Me.legendaSaldoSaidas.BackColor = System.Drawing.Color.Transparent
        Me.legendaSaldoSaidas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoSaidas.Location = New System.Drawing.Point(303, 38)
        Me.legendaSaldoSaidas.Name = "legendaSaldoSaidas"
        Me.legendaSaldoSaidas.Size = New System.Drawing.Size(125, 22)
        Me.legendaSaldoSaidas.TabIndex = 15
        Me.legendaSaldoSaidas.Text = "0000.0000"
        Me.legendaSaldoSaidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 22)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "PREVISTAS"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaDespesasPrevistas
        '
        Me.legendaDespesasPrevistas.BackColor = System.Drawing.Color.Transparent
        Me.legendaDespesasPrevistas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDespesasPrevistas.Location = New System.Drawing.Point(6, 38)
        Me.legendaDespesasPrevistas.Name = "legendaDespesasPrevistas"
        Me.legendaDespesasPrevistas.Size = New System.Drawing.Size(142, 22)
        Me.legendaDespesasPrevistas.TabIndex = 6
        Me.legendaDespesasPrevistas.Text = "0000.0000"
        Me.legendaDespesasPrevistas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaDespesasExecutadas
        '
        Me.legendaDespesasExecutadas.BackColor = System.Drawing.Color.Transparent
        Me.legendaDespesasExecutadas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDespesasExecutadas.Location = New System.Drawing.Point(154, 38)
        Me.legendaDespesasExecutadas.Name = "legendaDespesasExecutadas"
        Me.legendaDespesasExecutadas.Size = New System.Drawing.Size(142, 22)
        Me.legendaDespesasExecutadas.TabIndex = 8
        Me.legendaDespesasExecutadas.Text = "0000.0000"
        Me.legendaDespesasExecutadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(154, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 22)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "EXECUTADAS"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.legendaSaldoEntradas)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.legendaReceitasPrevistas)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.legendaReceitasExecutadas)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(418, 84)
        Me.Panel1.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(246, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 22)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "SALDO"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaSaldoEntradas
        '
        Me.legendaSaldoEntradas.BackColor = System.Drawing.Color.Transparent
        Me.legendaSaldoEntradas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoEntradas.Location = New System.Drawing.Point(246, 47)
        Me.legendaSaldoEntradas.Name = "legendaSaldoEntradas"
        Me.legendaSaldoEntradas.Size = New System.Drawing.Size(113, 22)
        Me.legendaSaldoEntradas.TabIndex = 6
        Me.legendaSaldoEntradas.Text = "0000.0000"
        Me.legendaSaldoEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 22)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "PREVISTAS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaReceitasPrevistas
        '
        Me.legendaReceitasPrevistas.BackColor = System.Drawing.Color.Transparent
        Me.legendaReceitasPrevistas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaReceitasPrevistas.Location = New System.Drawing.Point(8, 47)
        Me.legendaReceitasPrevistas.Name = "legendaReceitasPrevistas"
        Me.legendaReceitasPrevistas.Size = New System.Drawing.Size(115, 22)
        Me.legendaReceitasPrevistas.TabIndex = 2
        Me.legendaReceitasPrevistas.Text = "0000.0000"
        Me.legendaReceitasPrevistas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(128, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(113, 22)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "EXECUTADAS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaReceitasExecutadas
        '
        Me.legendaReceitasExecutadas.BackColor = System.Drawing.Color.Transparent
        Me.legendaReceitasExecutadas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaReceitasExecutadas.Location = New System.Drawing.Point(128, 47)
        Me.legendaReceitasExecutadas.Name = "legendaReceitasExecutadas"
        Me.legendaReceitasExecutadas.Size = New System.Drawing.Size(113, 22)
        Me.legendaReceitasExecutadas.TabIndex = 4
        Me.legendaReceitasExecutadas.Text = "0000.0000"
        Me.legendaReceitasExecutadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoOrcamento, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.rodapeSaldoEntrada, Me.ToolStripStatusLabel5, Me.rodapeSaldoSaida, Me.ToolStripStatusLabel6, Me.rodapeSaldoGeral})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 84)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1222, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel1.Text = "Orçamento: "
        '
        'rodapeCodigoOrcamento
        '
        Me.rodapeCodigoOrcamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoOrcamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoOrcamento.Name = "rodapeCodigoOrcamento"
        Me.rodapeCodigoOrcamento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoOrcamento.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel2.Text = "SALDOS:"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel3.Text = "Entrada: "
        '
        'rodapeSaldoEntrada
        '
        Me.rodapeSaldoEntrada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaldoEntrada.ForeColor = System.Drawing.Color.Blue
        Me.rodapeSaldoEntrada.Name = "rodapeSaldoEntrada"
        Me.rodapeSaldoEntrada.Size = New System.Drawing.Size(14, 17)
        Me.rodapeSaldoEntrada.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel5.Text = "Saída: "
        '
        'rodapeSaldoSaida
        '
        Me.rodapeSaldoSaida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaldoSaida.ForeColor = System.Drawing.Color.Red
        Me.rodapeSaldoSaida.Name = "rodapeSaldoSaida"
        Me.rodapeSaldoSaida.Size = New System.Drawing.Size(14, 17)
        Me.rodapeSaldoSaida.Text = "0"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel6.Text = "Geral: "
        '
        'rodapeSaldoGeral
        '
        Me.rodapeSaldoGeral.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaldoGeral.ForeColor = System.Drawing.Color.Green
        Me.rodapeSaldoGeral.Name = "rodapeSaldoGeral"
        Me.rodapeSaldoGeral.Size = New System.Drawing.Size(14, 17)
        Me.rodapeSaldoGeral.Text = "0"
        '
        'contentorQuintalTopo
        '
        Me.contentorQuintalTopo.BackColor = System.Drawing.Color.White
        Me.contentorQuintalTopo.Controls.Add(Me.tituloGeral)
        Me.contentorQuintalTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorQuintalTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorQuintalTopo.Name = "contentorQuintalTopo"
        Me.contentorQuintalTopo.Size = New System.Drawing.Size(1222, 25)
        Me.contentorQuintalTopo.TabIndex = 0
        '
        'tituloGeral
        '
        Me.tituloGeral.BackColor = System.Drawing.Color.Transparent
        Me.tituloGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tituloGeral.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tituloGeral.Location = New System.Drawing.Point(0, 0)
        Me.tituloGeral.Name = "tituloGeral"
        Me.tituloGeral.Size = New System.Drawing.Size(1222, 25)
        Me.tituloGeral.TabIndex = 3
        Me.tituloGeral.Text = "REBRICAS DE RECEITAS"
        Me.tituloGeral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmTodasRubricas99
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1222, 588)
        Me.Controls.Add(Me.contentorQuintalgeral)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTodasRubricas99"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Todas Rubricas"
        Me.contentorQuintalgeral.ResumeLayout(False)
        Me.contentorQuntalCentro.ResumeLayout(False)
        Me.contentorCasaDespesas.ResumeLayout(False)
        Me.contantorTabelaDespesas.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.tabelaDespesas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.contentorTopoDespesas.ResumeLayout(False)
        Me.contentorCasaReceitas.ResumeLayout(False)
        Me.contentorTabelaReceitas.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.tabelaReceitas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.contentorTopoReceitas.ResumeLayout(False)
        Me.contentorQuintalRodape.ResumeLayout(False)
        Me.contentorQuintalRodape.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.contentorQuintalTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents contentorQuintalgeral As System.Windows.Forms.Panel
    Friend WithEvents contentorQuntalCentro As System.Windows.Forms.Panel
    Friend WithEvents contentorCasaDespesas As System.Windows.Forms.Panel
    Friend WithEvents contentorCasaReceitas As System.Windows.Forms.Panel
    Friend WithEvents contentorQuintalRodape As System.Windows.Forms.Panel
    Friend WithEvents contentorQuintalTopo As System.Windows.Forms.Panel
    Friend WithEvents contantorTabelaDespesas As System.Windows.Forms.Panel
    Friend WithEvents contentorTopoDespesas As System.Windows.Forms.Panel
    Friend WithEvents contentorTabelaReceitas As System.Windows.Forms.Panel
    Friend WithEvents contentorTopoReceitas As System.Windows.Forms.Panel
    Friend WithEvents tabelaDespesas As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents tabelaReceitas As Bunifu.Framework.UI.BunifuCustomDataGrid
    Public WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoOrcamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RecarregarTabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tituloDespesas As System.Windows.Forms.Label
    Friend WithEvents tituloReceitas As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents legendaReceitasExecutadas As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents legendaReceitasPrevistas As System.Windows.Forms.Label
    Friend WithEvents legendaDespesasExecutadas As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents legendaDespesasPrevistas As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tituloGeral As System.Windows.Forms.Label
    Friend WithEvents botaoEditar1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaSaldoEntradas As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaSaldoSaidas As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaldoEntrada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaldoSaida As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaldoGeral As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaSaldo As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents textoPesquisaDespesa As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoPesquisaReceita As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents VerRegistosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdicionarRubricasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdicionarRubricasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirRubricaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirRubricaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
