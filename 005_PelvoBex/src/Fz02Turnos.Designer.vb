<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz02Turnos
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
        Dim DataGridViewCellStyle122 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle123 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle130 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle128 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle129 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle131 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle130 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle128 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle129 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle126 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle127 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle124 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz02Turnos))
        Me.panelPaginaLivro = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaContando = New System.Windows.Forms.Label()
        Me.legendaEstado = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.legendaTitulo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboNomes = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoData = New System.Windows.Forms.DateTimePicker()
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
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.REcarregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoGravarChamadas2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerResumoDaChamadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.legendaTituloPagina = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panelPaginaLivro.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.rodapeCima.SuspendLayout()
        CType(Me.Tabela_Funcionario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelPaginaLivro
        '
        Me.panelPaginaLivro.BackColor = System.Drawing.Color.White
        Me.panelPaginaLivro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelPaginaLivro.Controls.Add(Me.Panel4)
        Me.panelPaginaLivro.Controls.Add(Me.Panel3)
        Me.panelPaginaLivro.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelPaginaLivro.Location = New System.Drawing.Point(0, 0)
        Me.panelPaginaLivro.Name = "panelPaginaLivro"
        Me.panelPaginaLivro.Size = New System.Drawing.Size(1302, 134)
        Me.panelPaginaLivro.TabIndex = 23
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.legendaContando)
        Me.Panel4.Controls.Add(Me.legendaEstado)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(940, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(358, 130)
        Me.Panel4.TabIndex = 37
        '
        'legendaContando
        '
        Me.legendaContando.BackColor = System.Drawing.Color.Transparent
        Me.legendaContando.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaContando.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaContando.ForeColor = System.Drawing.Color.Red
        Me.legendaContando.Location = New System.Drawing.Point(0, 105)
        Me.legendaContando.Name = "legendaContando"
        Me.legendaContando.Size = New System.Drawing.Size(358, 25)
        Me.legendaContando.TabIndex = 33
        Me.legendaContando.Text = "Livro de Ponto"
        Me.legendaContando.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.legendaContando.Visible = False
        '
        'legendaEstado
        '
        Me.legendaEstado.BackColor = System.Drawing.Color.Transparent
        Me.legendaEstado.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaEstado.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaEstado.ForeColor = System.Drawing.Color.Green
        Me.legendaEstado.Location = New System.Drawing.Point(0, 0)
        Me.legendaEstado.Name = "legendaEstado"
        Me.legendaEstado.Size = New System.Drawing.Size(358, 25)
        Me.legendaEstado.TabIndex = 32
        Me.legendaEstado.Text = "Livro de Ponto"
        Me.legendaEstado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.legendaTitulo)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.comboNomes)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.textoData)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(940, 130)
        Me.Panel3.TabIndex = 36
        '
        'legendaTitulo
        '
        Me.legendaTitulo.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTitulo.ForeColor = System.Drawing.Color.Blue
        Me.legendaTitulo.Location = New System.Drawing.Point(21, 47)
        Me.legendaTitulo.Name = "legendaTitulo"
        Me.legendaTitulo.Size = New System.Drawing.Size(413, 22)
        Me.legendaTitulo.TabIndex = 47
        Me.legendaTitulo.Text = "Data:"
        Me.legendaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(292, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 25)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "FUNCIONÁRIO:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboNomes
        '
        Me.comboNomes.BackColor = System.Drawing.SystemColors.Info
        Me.comboNomes.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNomes.FormattingEnabled = True
        Me.comboNomes.Location = New System.Drawing.Point(440, 9)
        Me.comboNomes.Name = "comboNomes"
        Me.comboNomes.Size = New System.Drawing.Size(305, 28)
        Me.comboNomes.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 26)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Data:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoData
        '
        Me.textoData.CalendarFont = New System.Drawing.Font("Times New Roman", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoData.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoData.Location = New System.Drawing.Point(84, 9)
        Me.textoData.Name = "textoData"
        Me.textoData.Size = New System.Drawing.Size(110, 26)
        Me.textoData.TabIndex = 27
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.panelPaginaLivro)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1302, 623)
        Me.Panel1.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 134)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1302, 489)
        Me.Panel2.TabIndex = 25
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rodapeCima)
        Me.Panel6.Controls.Add(Me.Tabela_Funcionario)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1302, 451)
        Me.Panel6.TabIndex = 2
        '
        'rodapeCima
        '
        Me.rodapeCima.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeCodigoPagina, Me.ToolStripStatusLabel3, Me.rodapeExistePaginaActualizada, Me.ToolStripStatusLabel1, Me.legendaReponsavel, Me.ToolStripStatusLabel4, Me.rodapeControlaHoras})
        Me.rodapeCima.Location = New System.Drawing.Point(0, 429)
        Me.rodapeCima.Name = "rodapeCima"
        Me.rodapeCima.Size = New System.Drawing.Size(1302, 22)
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
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(141, 17)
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
        DataGridViewCellStyle122.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela_Funcionario.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle122
        Me.Tabela_Funcionario.BackgroundColor = System.Drawing.Color.White
        Me.Tabela_Funcionario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela_Funcionario.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle123.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle123.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle123.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle123.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle123.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle123.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle123.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela_Funcionario.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle123
        Me.Tabela_Funcionario.ColumnHeadersHeight = 30
        Me.Tabela_Funcionario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column7, Me.Column8, Me.Column4, Me.Column6, Me.Column5})
        Me.Tabela_Funcionario.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tabela_Funcionario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela_Funcionario.DoubleBuffered = True
        Me.Tabela_Funcionario.EnableHeadersVisualStyles = False
        Me.Tabela_Funcionario.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela_Funcionario.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela_Funcionario.Location = New System.Drawing.Point(0, 0)
        Me.Tabela_Funcionario.Name = "Tabela_Funcionario"
        Me.Tabela_Funcionario.ReadOnly = True
        Me.Tabela_Funcionario.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Tabela_Funcionario.RowHeadersVisible = False
        DataGridViewCellStyle131.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela_Funcionario.RowsDefaultCellStyle = DataGridViewCellStyle131
        Me.Tabela_Funcionario.RowTemplate.Height = 30
        Me.Tabela_Funcionario.Size = New System.Drawing.Size(1302, 451)
        Me.Tabela_Funcionario.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle130.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle130
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column2
        '
        DataGridViewCellStyle128.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle128
        Me.Column2.HeaderText = "ID"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.HeaderText = "NOME COMPLETO DO FUNCIONÁRIO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 350
        '
        'Column7
        '
        DataGridViewCellStyle129.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle129
        Me.Column7.HeaderText = "HORA DE ABERTURA"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 170
        '
        'Column8
        '
        DataGridViewCellStyle126.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle126
        Me.Column8.HeaderText = "HORA DE FECHO"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 170
        '
        'Column4
        '
        DataGridViewCellStyle127.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle127
        Me.Column4.HeaderText = "Nº DE DOC"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle124.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle124
        Me.Column6.HeaderText = "VALOR FACTURADO"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 200
        '
        'Column5
        '
        Me.Column5.HeaderText = "IMPRIMIR"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.REcarregarToolStripMenuItem, Me.botaoGravarChamadas2, Me.VerResumoDaChamadaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(284, 94)
        '
        'REcarregarToolStripMenuItem
        '
        Me.REcarregarToolStripMenuItem.Image = CType(resources.GetObject("REcarregarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.REcarregarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.REcarregarToolStripMenuItem.Name = "REcarregarToolStripMenuItem"
        Me.REcarregarToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.REcarregarToolStripMenuItem.Text = "Recarregar"
        '
        'botaoGravarChamadas2
        '
        Me.botaoGravarChamadas2.Image = CType(resources.GetObject("botaoGravarChamadas2.Image"), System.Drawing.Image)
        Me.botaoGravarChamadas2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoGravarChamadas2.Name = "botaoGravarChamadas2"
        Me.botaoGravarChamadas2.Size = New System.Drawing.Size(283, 30)
        Me.botaoGravarChamadas2.Text = "Gravar chamada"
        '
        'VerResumoDaChamadaToolStripMenuItem
        '
        Me.VerResumoDaChamadaToolStripMenuItem.Image = CType(resources.GetObject("VerResumoDaChamadaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerResumoDaChamadaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerResumoDaChamadaToolStripMenuItem.Name = "VerResumoDaChamadaToolStripMenuItem"
        Me.VerResumoDaChamadaToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.VerResumoDaChamadaToolStripMenuItem.Text = "Ver resumo da chamada"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.legendaTituloPagina)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 451)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1302, 38)
        Me.Panel5.TabIndex = 1
        '
        'legendaTituloPagina
        '
        Me.legendaTituloPagina.BackColor = System.Drawing.Color.White
        Me.legendaTituloPagina.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaTituloPagina.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTituloPagina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.legendaTituloPagina.Location = New System.Drawing.Point(0, 12)
        Me.legendaTituloPagina.Name = "legendaTituloPagina"
        Me.legendaTituloPagina.Size = New System.Drawing.Size(1302, 26)
        Me.legendaTituloPagina.TabIndex = 37
        Me.legendaTituloPagina.Text = "Livro de Ponto"
        Me.legendaTituloPagina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "EditarB24.png")
        Me.ImageList1.Images.SetKeyName(1, "BomVerdeA24.png")
        Me.ImageList1.Images.SetKeyName(2, "CalandarioA24.png")
        '
        'Fz02Turnos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fz02Turnos"
        Me.Size = New System.Drawing.Size(1302, 623)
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
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelPaginaLivro As System.Windows.Forms.Panel
    Friend WithEvents legendaEstado As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoData As System.Windows.Forms.DateTimePicker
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
    Friend WithEvents legendaTituloPagina As System.Windows.Forms.Label
    Friend WithEvents rodapeCima As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPagina As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExistePaginaActualizada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaReponsavel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeControlaHoras As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoGravarChamadas2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerResumoDaChamadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaContando As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comboNomes As System.Windows.Forms.ComboBox
    Friend WithEvents legendaTitulo As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewImageColumn
End Class
