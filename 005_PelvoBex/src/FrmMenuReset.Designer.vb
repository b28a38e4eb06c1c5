<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuReset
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenuReset))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.botaoLimpar = New System.Windows.Forms.Button()
        Me.Foto1 = New System.Windows.Forms.PictureBox()
        Me.textoPecentagem = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AvançadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZERRARTUDOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSair = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.botaoZerratTbConfig1 = New System.Windows.Forms.LinkLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.selectorAjustar = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeRegistos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeErrosTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeErrosPadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeErrosGerais = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCertos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.botaoZerrarTabela = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecarregarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Imagensadrao = New System.Windows.Forms.ImageList(Me.components)
        Me.ImagensParaBotao = New System.Windows.Forms.ImageList(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.comboModulo = New System.Windows.Forms.ComboBox()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoModulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Foto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Size = New System.Drawing.Size(974, 54)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.botaoLimpar)
        Me.GroupBox1.Controls.Add(Me.Foto1)
        Me.GroupBox1.Controls.Add(Me.textoPecentagem)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.botaoSair)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(974, 54)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'botaoLimpar
        '
        Me.botaoLimpar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoLimpar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoLimpar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoLimpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoLimpar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoLimpar.ForeColor = System.Drawing.Color.Green
        Me.botaoLimpar.Image = CType(resources.GetObject("botaoLimpar.Image"), System.Drawing.Image)
        Me.botaoLimpar.Location = New System.Drawing.Point(135, 13)
        Me.botaoLimpar.Name = "botaoLimpar"
        Me.botaoLimpar.Size = New System.Drawing.Size(131, 32)
        Me.botaoLimpar.TabIndex = 45
        Me.botaoLimpar.Text = "Limpar tudo"
        Me.botaoLimpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoLimpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoLimpar.UseVisualStyleBackColor = True
        '
        'Foto1
        '
        Me.Foto1.Location = New System.Drawing.Point(661, 19)
        Me.Foto1.Name = "Foto1"
        Me.Foto1.Size = New System.Drawing.Size(48, 19)
        Me.Foto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto1.TabIndex = 8
        Me.Foto1.TabStop = False
        Me.Foto1.Visible = False
        '
        'textoPecentagem
        '
        Me.textoPecentagem.BackColor = System.Drawing.Color.Transparent
        Me.textoPecentagem.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPecentagem.ForeColor = System.Drawing.Color.Red
        Me.textoPecentagem.Location = New System.Drawing.Point(313, 11)
        Me.textoPecentagem.Name = "textoPecentagem"
        Me.textoPecentagem.Size = New System.Drawing.Size(270, 33)
        Me.textoPecentagem.TabIndex = 44
        Me.textoPecentagem.Text = "Vazio"
        Me.textoPecentagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.MenuStrip1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(715, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(256, 35)
        Me.Panel4.TabIndex = 42
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AvançadoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(256, 28)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AvançadoToolStripMenuItem
        '
        Me.AvançadoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZERRARTUDOToolStripMenuItem})
        Me.AvançadoToolStripMenuItem.Name = "AvançadoToolStripMenuItem"
        Me.AvançadoToolStripMenuItem.Size = New System.Drawing.Size(101, 24)
        Me.AvançadoToolStripMenuItem.Text = "Avançado"
        '
        'ZERRARTUDOToolStripMenuItem
        '
        Me.ZERRARTUDOToolStripMenuItem.Image = CType(resources.GetObject("ZERRARTUDOToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ZERRARTUDOToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ZERRARTUDOToolStripMenuItem.Name = "ZERRARTUDOToolStripMenuItem"
        Me.ZERRARTUDOToolStripMenuItem.Size = New System.Drawing.Size(183, 30)
        Me.ZERRARTUDOToolStripMenuItem.Text = "ZERRAR TUDO"
        '
        'botaoSair
        '
        Me.botaoSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSair.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSair.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.Red
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.Location = New System.Drawing.Point(6, 13)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(120, 32)
        Me.botaoSair.TabIndex = 40
        Me.botaoSair.Text = "Cancelar"
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSair.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.comboModulo)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.selectorAjustar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 179)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(974, 186)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.botaoZerratTbConfig1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(308, 186)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Problemas por resolver (Clique para resolver)"
        '
        'botaoZerratTbConfig1
        '
        Me.botaoZerratTbConfig1.AutoSize = True
        Me.botaoZerratTbConfig1.LinkColor = System.Drawing.Color.Red
        Me.botaoZerratTbConfig1.Location = New System.Drawing.Point(5, 21)
        Me.botaoZerratTbConfig1.Name = "botaoZerratTbConfig1"
        Me.botaoZerratTbConfig1.Size = New System.Drawing.Size(132, 16)
        Me.botaoZerratTbConfig1.TabIndex = 11
        Me.botaoZerratTbConfig1.TabStop = True
        Me.botaoZerratTbConfig1.Text = "Zerrar Tb Config da raíz"
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(662, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(312, 186)
        Me.Panel5.TabIndex = 10
        '
        'selectorAjustar
        '
        Me.selectorAjustar.AutoSize = True
        Me.selectorAjustar.Checked = True
        Me.selectorAjustar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selectorAjustar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorAjustar.Location = New System.Drawing.Point(461, 6)
        Me.selectorAjustar.Name = "selectorAjustar"
        Me.selectorAjustar.Size = New System.Drawing.Size(107, 20)
        Me.selectorAjustar.TabIndex = 4
        Me.selectorAjustar.Text = "Ajustar colunas"
        Me.selectorAjustar.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.StatusStrip1)
        Me.Panel3.Controls.Add(Me.Tabela)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 54)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(974, 125)
        Me.Panel3.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeRegistos, Me.ToolStripStatusLabel3, Me.rodapeErrosTotal, Me.ToolStripStatusLabel5, Me.rodapeErrosPadrao, Me.ToolStripStatusLabel7, Me.rodapeErrosGerais, Me.ToolStripStatusLabel2, Me.rodapeCertos, Me.ToolStripStatusLabel4, Me.rodapeTaxa, Me.ToolStripStatusLabel6, Me.rodapeCodigoModulo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 103)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(974, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel1.Text = "Registos: "
        '
        'rodapeRegistos
        '
        Me.rodapeRegistos.Name = "rodapeRegistos"
        Me.rodapeRegistos.Size = New System.Drawing.Size(35, 17)
        Me.rodapeRegistos.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel3.Text = "Erros: "
        '
        'rodapeErrosTotal
        '
        Me.rodapeErrosTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeErrosTotal.ForeColor = System.Drawing.Color.Red
        Me.rodapeErrosTotal.Name = "rodapeErrosTotal"
        Me.rodapeErrosTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeErrosTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel5.Text = "Eros padrão: "
        '
        'rodapeErrosPadrao
        '
        Me.rodapeErrosPadrao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeErrosPadrao.ForeColor = System.Drawing.Color.Red
        Me.rodapeErrosPadrao.Name = "rodapeErrosPadrao"
        Me.rodapeErrosPadrao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeErrosPadrao.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(76, 17)
        Me.ToolStripStatusLabel7.Text = " Erros gerais: "
        '
        'rodapeErrosGerais
        '
        Me.rodapeErrosGerais.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeErrosGerais.ForeColor = System.Drawing.Color.Red
        Me.rodapeErrosGerais.Name = "rodapeErrosGerais"
        Me.rodapeErrosGerais.Size = New System.Drawing.Size(36, 17)
        Me.rodapeErrosGerais.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel2.Text = "Certos: "
        '
        'rodapeCertos
        '
        Me.rodapeCertos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCertos.ForeColor = System.Drawing.Color.Green
        Me.rodapeCertos.Name = "rodapeCertos"
        Me.rodapeCertos.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCertos.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel4.Text = "Taxa: "
        '
        'rodapeTaxa
        '
        Me.rodapeTaxa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxa.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxa.Name = "rodapeTaxa"
        Me.rodapeTaxa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTaxa.Text = "Vazio"
        '
        'Tabela
        '
        Me.Tabela.AllowUserToAddRows = False
        Me.Tabela.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.Tabela.BackgroundColor = System.Drawing.Color.White
        Me.Tabela.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.Tabela.ColumnHeadersHeight = 22
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column4, Me.Column8, Me.Column3, Me.Column5, Me.Column7, Me.Column6, Me.Column9, Me.Column10, Me.Column12, Me.Column11})
        Me.Tabela.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tabela.DefaultCellStyle = DataGridViewCellStyle1
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela.DoubleBuffered = True
        Me.Tabela.EnableHeadersVisualStyles = False
        Me.Tabela.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.ReadOnly = True
        Me.Tabela.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Tabela.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(974, 125)
        Me.Tabela.TabIndex = 1
        '
        'Column1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 40
        '
        'Column2
        '
        Me.Column2.HeaderText = "ID"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 60
        '
        'Column4
        '
        Me.Column4.HeaderText = "TABLE NAME"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 280
        '
        'Column8
        '
        Me.Column8.HeaderText = "PRIMARY KEY"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 200
        '
        'Column3
        '
        Me.Column3.HeaderText = "DESIGNAÇÃO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 220
        '
        'Column5
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column5.HeaderText = "TOTAL"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 80
        '
        'Column7
        '
        Me.Column7.HeaderText = "ESTADO"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Padrão"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column6.Width = 70
        '
        'Column9
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column9.HeaderText = "Padrãos"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.HeaderText = "OBSERVAÇÃO"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 220
        '
        'Column12
        '
        Me.Column12.HeaderText = "PdnzVel"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.HeaderText = "Pdzveis"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoZerrarTabela, Me.RecarregarTabelaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(234, 64)
        '
        'botaoZerrarTabela
        '
        Me.botaoZerrarTabela.Image = CType(resources.GetObject("botaoZerrarTabela.Image"), System.Drawing.Image)
        Me.botaoZerrarTabela.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoZerrarTabela.Name = "botaoZerrarTabela"
        Me.botaoZerrarTabela.Size = New System.Drawing.Size(233, 30)
        Me.botaoZerrarTabela.Text = "Zerrar esta tabela"
        '
        'RecarregarTabelaToolStripMenuItem
        '
        Me.RecarregarTabelaToolStripMenuItem.Name = "RecarregarTabelaToolStripMenuItem"
        Me.RecarregarTabelaToolStripMenuItem.Size = New System.Drawing.Size(233, 30)
        Me.RecarregarTabelaToolStripMenuItem.Text = "Recarregar tabela"
        '
        'Imagensadrao
        '
        Me.Imagensadrao.ImageStream = CType(resources.GetObject("Imagensadrao.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagensadrao.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagensadrao.Images.SetKeyName(0, "RecarregarA32.png")
        Me.Imagensadrao.Images.SetKeyName(1, "BomVerdeA32.png")
        '
        'ImagensParaBotao
        '
        Me.ImagensParaBotao.ImageStream = CType(resources.GetObject("ImagensParaBotao.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagensParaBotao.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagensParaBotao.Images.SetKeyName(0, "CadeadoFechadoA32.png")
        Me.ImagensParaBotao.Images.SetKeyName(1, "CadeadoAbertoA32.png")
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(314, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(333, 24)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "MÓDULO DE ARRANQUE:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboModulo
        '
        Me.comboModulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.comboModulo.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModulo.FormattingEnabled = True
        Me.comboModulo.Location = New System.Drawing.Point(314, 102)
        Me.comboModulo.Name = "comboModulo"
        Me.comboModulo.Size = New System.Drawing.Size(333, 28)
        Me.comboModulo.TabIndex = 54
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel6.Text = "Módulo: "
        '
        'rodapeCodigoModulo
        '
        Me.rodapeCodigoModulo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoModulo.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoModulo.Name = "rodapeCodigoModulo"
        Me.rodapeCodigoModulo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoModulo.Text = "Vazio"
        '
        'FrmMenuReset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 365)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmMenuReset"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RESSETANDO O SISTEMA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Foto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents Imagensadrao As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ImagensParaBotao As System.Windows.Forms.ImageList
    Friend WithEvents botaoSair As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents botaoZerrarTabela As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AvançadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZERRARTUDOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecarregarTabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Foto1 As System.Windows.Forms.PictureBox
    Friend WithEvents selectorAjustar As System.Windows.Forms.CheckBox
    Friend WithEvents textoPecentagem As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeRegistos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeErrosTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeErrosPadrao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeErrosGerais As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCertos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents botaoLimpar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoZerratTbConfig1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents comboModulo As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoModulo As System.Windows.Forms.ToolStripStatusLabel
End Class
