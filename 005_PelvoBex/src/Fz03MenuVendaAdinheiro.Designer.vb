<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz03MenuVendaAdinheiro
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz03MenuVendaAdinheiro))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.botaoSegundaVia = New System.Windows.Forms.Button()
        Me.botaoNotaCredito = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoRelatorio = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.botaoRecibo = New System.Windows.Forms.Button()
        Me.botaoFactura = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.botaoFacturaRecibo = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.textoPesquisaPorCliente = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comboFuncionarios = New System.Windows.Forms.ComboBox()
        Me.comboTipoDeVenda = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.textoPesquisaPorCodigo = New System.Windows.Forms.TextBox()
        Me.selectorAjustarTela = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDataFim = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoDataInicio = New System.Windows.Forms.DateTimePicker()
        Me.contentorPrincipal = New System.Windows.Forms.Panel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoFactura = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoRecibo = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemAnularVenda = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoNotaDeEntrega = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoCartaDeGarantia = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoRecarregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemAvisoDeCobranca = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotaDeCréditoEmAndamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DevolverProdutoNoStockparanadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemRelatorio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeloDetalhadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeloSintéticoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemDocumentoManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerFactura1ªViaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsuario2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoModulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panelTopo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.contentorPrincipal.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelTopo
        '
        Me.panelTopo.Controls.Add(Me.GroupBox1)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(1637, 70)
        Me.panelTopo.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.botaoSegundaVia)
        Me.GroupBox1.Controls.Add(Me.botaoNotaCredito)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.botaoRecibo)
        Me.GroupBox1.Controls.Add(Me.botaoFactura)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.botaoFacturaRecibo)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1637, 70)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Purple
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(1221, 26)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 18)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "   "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.Location = New System.Drawing.Point(1249, 26)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 18)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "Rectificadas"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1097, 25)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 18)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "   "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(1128, 25)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 18)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "Anuladas"
        '
        'botaoSegundaVia
        '
        Me.botaoSegundaVia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSegundaVia.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSegundaVia.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSegundaVia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSegundaVia.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSegundaVia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoSegundaVia.Image = CType(resources.GetObject("botaoSegundaVia.Image"), System.Drawing.Image)
        Me.botaoSegundaVia.Location = New System.Drawing.Point(272, 15)
        Me.botaoSegundaVia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoSegundaVia.Name = "botaoSegundaVia"
        Me.botaoSegundaVia.Size = New System.Drawing.Size(124, 42)
        Me.botaoSegundaVia.TabIndex = 52
        Me.botaoSegundaVia.Text = "2ª Via"
        Me.botaoSegundaVia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSegundaVia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSegundaVia.UseVisualStyleBackColor = True
        '
        'botaoNotaCredito
        '
        Me.botaoNotaCredito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNotaCredito.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoNotaCredito.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoNotaCredito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoNotaCredito.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoNotaCredito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoNotaCredito.Image = CType(resources.GetObject("botaoNotaCredito.Image"), System.Drawing.Image)
        Me.botaoNotaCredito.Location = New System.Drawing.Point(405, 15)
        Me.botaoNotaCredito.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoNotaCredito.Name = "botaoNotaCredito"
        Me.botaoNotaCredito.Size = New System.Drawing.Size(136, 42)
        Me.botaoNotaCredito.TabIndex = 51
        Me.botaoNotaCredito.Text = "N. Crédito"
        Me.botaoNotaCredito.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoNotaCredito.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoNotaCredito.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Green
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(921, 25)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 18)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "   "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(804, 26)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 18)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "   "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label4.Location = New System.Drawing.Point(947, 25)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 18)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Parcialmente pagas"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.botaoRelatorio)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(1485, 19)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(148, 47)
        Me.Panel3.TabIndex = 50
        '
        'botaoRelatorio
        '
        Me.botaoRelatorio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRelatorio.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRelatorio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRelatorio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRelatorio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRelatorio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRelatorio.Image = CType(resources.GetObject("botaoRelatorio.Image"), System.Drawing.Image)
        Me.botaoRelatorio.Location = New System.Drawing.Point(7, 5)
        Me.botaoRelatorio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoRelatorio.Name = "botaoRelatorio"
        Me.botaoRelatorio.Size = New System.Drawing.Size(128, 37)
        Me.botaoRelatorio.TabIndex = 43
        Me.botaoRelatorio.Text = "Relatório"
        Me.botaoRelatorio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRelatorio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRelatorio.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(723, 25)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 18)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Não pagas"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(829, 26)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 18)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "100% Pagas"
        '
        'botaoRecibo
        '
        Me.botaoRecibo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRecibo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRecibo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRecibo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRecibo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRecibo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRecibo.Image = CType(resources.GetObject("botaoRecibo.Image"), System.Drawing.Image)
        Me.botaoRecibo.Location = New System.Drawing.Point(548, 15)
        Me.botaoRecibo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoRecibo.Name = "botaoRecibo"
        Me.botaoRecibo.Size = New System.Drawing.Size(116, 42)
        Me.botaoRecibo.TabIndex = 48
        Me.botaoRecibo.Text = "Recibo"
        Me.botaoRecibo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRecibo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRecibo.UseVisualStyleBackColor = True
        '
        'botaoFactura
        '
        Me.botaoFactura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoFactura.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoFactura.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoFactura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoFactura.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoFactura.Image = CType(resources.GetObject("botaoFactura.Image"), System.Drawing.Image)
        Me.botaoFactura.Location = New System.Drawing.Point(156, 15)
        Me.botaoFactura.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoFactura.Name = "botaoFactura"
        Me.botaoFactura.Size = New System.Drawing.Size(105, 42)
        Me.botaoFactura.TabIndex = 47
        Me.botaoFactura.Text = "Factura"
        Me.botaoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoFactura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoFactura.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Red
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(697, 26)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 18)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "   "
        '
        'botaoFacturaRecibo
        '
        Me.botaoFacturaRecibo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoFacturaRecibo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoFacturaRecibo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoFacturaRecibo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoFacturaRecibo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoFacturaRecibo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoFacturaRecibo.Image = CType(resources.GetObject("botaoFacturaRecibo.Image"), System.Drawing.Image)
        Me.botaoFacturaRecibo.Location = New System.Drawing.Point(9, 15)
        Me.botaoFacturaRecibo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoFacturaRecibo.Name = "botaoFacturaRecibo"
        Me.botaoFacturaRecibo.Size = New System.Drawing.Size(139, 42)
        Me.botaoFacturaRecibo.TabIndex = 46
        Me.botaoFacturaRecibo.Text = "Fact/Recibo"
        Me.botaoFacturaRecibo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoFacturaRecibo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoFacturaRecibo.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.textoPesquisaPorCliente)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(250, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(215, 103)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pesquisar por cliente"
        '
        'textoPesquisaPorCliente
        '
        Me.textoPesquisaPorCliente.BackColor = System.Drawing.SystemColors.Info
        Me.textoPesquisaPorCliente.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.textoPesquisaPorCliente.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisaPorCliente.Location = New System.Drawing.Point(4, 72)
        Me.textoPesquisaPorCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoPesquisaPorCliente.Name = "textoPesquisaPorCliente"
        Me.textoPesquisaPorCliente.Size = New System.Drawing.Size(207, 27)
        Me.textoPesquisaPorCliente.TabIndex = 53
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.comboFuncionarios)
        Me.Panel2.Controls.Add(Me.comboTipoDeVenda)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.selectorAjustarTela)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 292)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1637, 103)
        Me.Panel2.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(663, 15)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 30)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "Estado:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(663, 53)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 30)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "Usuário:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboFuncionarios
        '
        Me.comboFuncionarios.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboFuncionarios.FormattingEnabled = True
        Me.comboFuncionarios.Items.AddRange(New Object() {"Todas", "Normal", "Anuladas"})
        Me.comboFuncionarios.Location = New System.Drawing.Point(765, 54)
        Me.comboFuncionarios.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.comboFuncionarios.Name = "comboFuncionarios"
        Me.comboFuncionarios.Size = New System.Drawing.Size(397, 29)
        Me.comboFuncionarios.TabIndex = 65
        Me.comboFuncionarios.Text = "Normal"
        '
        'comboTipoDeVenda
        '
        Me.comboTipoDeVenda.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoDeVenda.FormattingEnabled = True
        Me.comboTipoDeVenda.Items.AddRange(New Object() {"Todas", "Normal", "Anuladas"})
        Me.comboTipoDeVenda.Location = New System.Drawing.Point(765, 14)
        Me.comboTipoDeVenda.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.comboTipoDeVenda.Name = "comboTipoDeVenda"
        Me.comboTipoDeVenda.Size = New System.Drawing.Size(397, 29)
        Me.comboTipoDeVenda.TabIndex = 64
        Me.comboTipoDeVenda.Text = "Normal"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.textoPesquisaPorCodigo)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(465, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(189, 103)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Por nº da Factura"
        '
        'textoPesquisaPorCodigo
        '
        Me.textoPesquisaPorCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.textoPesquisaPorCodigo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.textoPesquisaPorCodigo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisaPorCodigo.Location = New System.Drawing.Point(4, 72)
        Me.textoPesquisaPorCodigo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoPesquisaPorCodigo.Name = "textoPesquisaPorCodigo"
        Me.textoPesquisaPorCodigo.Size = New System.Drawing.Size(181, 27)
        Me.textoPesquisaPorCodigo.TabIndex = 53
        '
        'selectorAjustarTela
        '
        Me.selectorAjustarTela.AutoSize = True
        Me.selectorAjustarTela.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorAjustarTela.Location = New System.Drawing.Point(1220, 60)
        Me.selectorAjustarTela.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.selectorAjustarTela.Name = "selectorAjustarTela"
        Me.selectorAjustarTela.Size = New System.Drawing.Size(181, 23)
        Me.selectorAjustarTela.TabIndex = 52
        Me.selectorAjustarTela.Text = "Selector ajustar a tela"
        Me.selectorAjustarTela.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(465, 103)
        Me.Panel1.TabIndex = 47
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.textoDataFim)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.textoDataInicio)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(243, 103)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Seleccione o periodo"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 59)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 28)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "até"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDataFim
        '
        Me.textoDataFim.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataFim.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataFim.Location = New System.Drawing.Point(68, 59)
        Me.textoDataFim.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoDataFim.Name = "textoDataFim"
        Me.textoDataFim.Size = New System.Drawing.Size(159, 27)
        Me.textoDataFim.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 30)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "De:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataInicio
        '
        Me.textoDataInicio.CalendarFont = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataInicio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataInicio.Location = New System.Drawing.Point(68, 26)
        Me.textoDataInicio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoDataInicio.Name = "textoDataInicio"
        Me.textoDataInicio.Size = New System.Drawing.Size(159, 27)
        Me.textoDataInicio.TabIndex = 3
        '
        'contentorPrincipal
        '
        Me.contentorPrincipal.Controls.Add(Me.Tabela)
        Me.contentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorPrincipal.Location = New System.Drawing.Point(0, 70)
        Me.contentorPrincipal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.contentorPrincipal.Name = "contentorPrincipal"
        Me.contentorPrincipal.Size = New System.Drawing.Size(1637, 222)
        Me.contentorPrincipal.TabIndex = 2
        '
        'Tabela
        '
        Me.Tabela.AllowUserToAddRows = False
        Me.Tabela.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Tabela.BackgroundColor = System.Drawing.Color.White
        Me.Tabela.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Tabela.ColumnHeadersHeight = 20
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column12, Me.Column10, Me.Column3, Me.Column6, Me.Column5, Me.Column2, Me.Column9, Me.Column4, Me.Column7, Me.Column8, Me.Column11, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23})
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
        Me.Tabela.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.ReadOnly = True
        Me.Tabela.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Tabela.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.Tabela.RowTemplate.Height = 26
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(1637, 222)
        Me.Tabela.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 50
        '
        'Column12
        '
        Me.Column12.HeaderText = "ID_DOCUMENTO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 110
        '
        'Column10
        '
        Me.Column10.HeaderText = "TIPO DE DOCUMENTO"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 120
        '
        'Column3
        '
        Me.Column3.HeaderText = "NOME DO CLIENTE"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 340
        '
        'Column6
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column6.HeaderText = "VALOR TOTAL"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 140
        '
        'Column5
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column5.HeaderText = "DATA"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 160
        '
        'Column2
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column2.HeaderText = "Factura nº"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '
        'Column9
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column9.HeaderText = "Encomenda"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        '
        'Column4
        '
        Me.Column4.HeaderText = "EstadoDePagamento"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        '
        'Column7
        '
        Me.Column7.HeaderText = "Id_Tipo_DOc"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'Column8
        '
        Me.Column8.HeaderText = "IdCli"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        '
        'Column11
        '
        Me.Column11.HeaderText = "EstadoDoDoc"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Visible = False
        '
        'Column13
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column13.HeaderText = "ESTADO"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 80
        '
        'Column14
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column14.HeaderText = "ORIGEM"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Visible = False
        '
        'Column15
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column15.HeaderText = "NC"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Visible = False
        Me.Column15.Width = 30
        '
        'Column16
        '
        Me.Column16.HeaderText = "EsRectificacao"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Visible = False
        '
        'Column17
        '
        Me.Column17.HeaderText = "EstadoAGT"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.Visible = False
        '
        'Column18
        '
        Me.Column18.HeaderText = "VENCIMENTO"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        '
        'Column19
        '
        Me.Column19.HeaderText = "Vencida"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Visible = False
        '
        'Column20
        '
        Me.Column20.HeaderText = "DiasRestantes"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        Me.Column20.Visible = False
        '
        'Column21
        '
        Me.Column21.HeaderText = "Lancamtesouraria"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        Me.Column21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column21.Visible = False
        '
        'Column22
        '
        Me.Column22.HeaderText = "LancamCTBL"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column22.Visible = False
        '
        'Column23
        '
        Me.Column23.HeaderText = "Utilizador"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoFactura, Me.opcaoRecibo, Me.itemAnularVenda, Me.opcaoNotaDeEntrega, Me.opcaoCartaDeGarantia, Me.opcaoRecarregar, Me.itemAvisoDeCobranca, Me.NotaDeCréditoEmAndamentoToolStripMenuItem, Me.DevolverProdutoNoStockparanadaToolStripMenuItem, Me.ItemRelatorio, Me.ToolStripMenuItem1, Me.itemDocumentoManual, Me.VerFactura1ªViaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(512, 416)
        '
        'opcaoFactura
        '
        Me.opcaoFactura.Image = CType(resources.GetObject("opcaoFactura.Image"), System.Drawing.Image)
        Me.opcaoFactura.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoFactura.Name = "opcaoFactura"
        Me.opcaoFactura.Size = New System.Drawing.Size(511, 30)
        Me.opcaoFactura.Text = "Ver Factura 2ª via"
        '
        'opcaoRecibo
        '
        Me.opcaoRecibo.Image = CType(resources.GetObject("opcaoRecibo.Image"), System.Drawing.Image)
        Me.opcaoRecibo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoRecibo.Name = "opcaoRecibo"
        Me.opcaoRecibo.Size = New System.Drawing.Size(511, 30)
        Me.opcaoRecibo.Text = "Emitir recibo"
        '
        'itemAnularVenda
        '
        Me.itemAnularVenda.Image = CType(resources.GetObject("itemAnularVenda.Image"), System.Drawing.Image)
        Me.itemAnularVenda.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemAnularVenda.Name = "itemAnularVenda"
        Me.itemAnularVenda.Size = New System.Drawing.Size(511, 30)
        Me.itemAnularVenda.Text = "Anular venda"
        '
        'opcaoNotaDeEntrega
        '
        Me.opcaoNotaDeEntrega.Image = CType(resources.GetObject("opcaoNotaDeEntrega.Image"), System.Drawing.Image)
        Me.opcaoNotaDeEntrega.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoNotaDeEntrega.Name = "opcaoNotaDeEntrega"
        Me.opcaoNotaDeEntrega.Size = New System.Drawing.Size(511, 30)
        Me.opcaoNotaDeEntrega.Text = "Gerar nota de entrega"
        '
        'opcaoCartaDeGarantia
        '
        Me.opcaoCartaDeGarantia.Image = CType(resources.GetObject("opcaoCartaDeGarantia.Image"), System.Drawing.Image)
        Me.opcaoCartaDeGarantia.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoCartaDeGarantia.Name = "opcaoCartaDeGarantia"
        Me.opcaoCartaDeGarantia.Size = New System.Drawing.Size(511, 30)
        Me.opcaoCartaDeGarantia.Text = "Gerar carta de garantia"
        '
        'opcaoRecarregar
        '
        Me.opcaoRecarregar.Image = CType(resources.GetObject("opcaoRecarregar.Image"), System.Drawing.Image)
        Me.opcaoRecarregar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoRecarregar.Name = "opcaoRecarregar"
        Me.opcaoRecarregar.Size = New System.Drawing.Size(511, 30)
        Me.opcaoRecarregar.Text = "Recarregar"
        '
        'itemAvisoDeCobranca
        '
        Me.itemAvisoDeCobranca.Image = CType(resources.GetObject("itemAvisoDeCobranca.Image"), System.Drawing.Image)
        Me.itemAvisoDeCobranca.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemAvisoDeCobranca.Name = "itemAvisoDeCobranca"
        Me.itemAvisoDeCobranca.Size = New System.Drawing.Size(511, 30)
        Me.itemAvisoDeCobranca.Text = "Gerar Aviso de Cobrança"
        '
        'NotaDeCréditoEmAndamentoToolStripMenuItem
        '
        Me.NotaDeCréditoEmAndamentoToolStripMenuItem.Image = CType(resources.GetObject("NotaDeCréditoEmAndamentoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NotaDeCréditoEmAndamentoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NotaDeCréditoEmAndamentoToolStripMenuItem.Name = "NotaDeCréditoEmAndamentoToolStripMenuItem"
        Me.NotaDeCréditoEmAndamentoToolStripMenuItem.Size = New System.Drawing.Size(511, 30)
        Me.NotaDeCréditoEmAndamentoToolStripMenuItem.Text = "Emitir Nota de Crédito"
        '
        'DevolverProdutoNoStockparanadaToolStripMenuItem
        '
        Me.DevolverProdutoNoStockparanadaToolStripMenuItem.Image = CType(resources.GetObject("DevolverProdutoNoStockparanadaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DevolverProdutoNoStockparanadaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DevolverProdutoNoStockparanadaToolStripMenuItem.Name = "DevolverProdutoNoStockparanadaToolStripMenuItem"
        Me.DevolverProdutoNoStockparanadaToolStripMenuItem.Size = New System.Drawing.Size(511, 30)
        Me.DevolverProdutoNoStockparanadaToolStripMenuItem.Text = "Devolver produto no stock-paranada"
        '
        'ItemRelatorio
        '
        Me.ItemRelatorio.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModeloDetalhadoToolStripMenuItem, Me.ModeloSintéticoToolStripMenuItem})
        Me.ItemRelatorio.Image = CType(resources.GetObject("ItemRelatorio.Image"), System.Drawing.Image)
        Me.ItemRelatorio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ItemRelatorio.Name = "ItemRelatorio"
        Me.ItemRelatorio.Size = New System.Drawing.Size(511, 30)
        Me.ItemRelatorio.Text = "Ver o meu relatório"
        '
        'ModeloDetalhadoToolStripMenuItem
        '
        Me.ModeloDetalhadoToolStripMenuItem.Name = "ModeloDetalhadoToolStripMenuItem"
        Me.ModeloDetalhadoToolStripMenuItem.Size = New System.Drawing.Size(268, 28)
        Me.ModeloDetalhadoToolStripMenuItem.Text = "Modelo Detalhado"
        '
        'ModeloSintéticoToolStripMenuItem
        '
        Me.ModeloSintéticoToolStripMenuItem.Name = "ModeloSintéticoToolStripMenuItem"
        Me.ModeloSintéticoToolStripMenuItem.Size = New System.Drawing.Size(268, 28)
        Me.ModeloSintéticoToolStripMenuItem.Text = "Modelo Sintético"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(511, 30)
        Me.ToolStripMenuItem1.Text = "Ver Detalhes de Pagamento desta factura"
        '
        'itemDocumentoManual
        '
        Me.itemDocumentoManual.Name = "itemDocumentoManual"
        Me.itemDocumentoManual.Size = New System.Drawing.Size(511, 30)
        Me.itemDocumentoManual.Text = "Inserir Documento Manualmente"
        Me.itemDocumentoManual.Visible = False
        '
        'VerFactura1ªViaToolStripMenuItem
        '
        Me.VerFactura1ªViaToolStripMenuItem.Name = "VerFactura1ªViaToolStripMenuItem"
        Me.VerFactura1ªViaToolStripMenuItem.Size = New System.Drawing.Size(511, 30)
        Me.VerFactura1ªViaToolStripMenuItem.Text = "Ver Factura 1ª via"
        Me.VerFactura1ªViaToolStripMenuItem.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeUsuario2, Me.ToolStripStatusLabel2, Me.rodapeCodigoModulo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 267)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1637, 25)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(78, 20)
        Me.ToolStripStatusLabel1.Text = "Real User: "
        '
        'rodapeUsuario2
        '
        Me.rodapeUsuario2.Name = "rodapeUsuario2"
        Me.rodapeUsuario2.Size = New System.Drawing.Size(46, 20)
        Me.rodapeUsuario2.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(68, 20)
        Me.ToolStripStatusLabel2.Text = "Módulo: "
        '
        'rodapeCodigoModulo
        '
        Me.rodapeCodigoModulo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoModulo.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoModulo.Name = "rodapeCodigoModulo"
        Me.rodapeCodigoModulo.Size = New System.Drawing.Size(30, 20)
        Me.rodapeCodigoModulo.Text = "VD"
        '
        'Fz03MenuVendaAdinheiro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.contentorPrincipal)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.panelTopo)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Fz03MenuVendaAdinheiro"
        Me.Size = New System.Drawing.Size(1637, 395)
        Me.panelTopo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.contentorPrincipal.ResumeLayout(False)
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
