<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz013MenuPSUniversalPROF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz013MenuPSUniversalPROF))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.botaoSegundaVia = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.legendaProformidade = New System.Windows.Forms.Label()
        Me.botaoRelatorio = New System.Windows.Forms.Button()
        Me.botaoAnular = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.selectorEfecticados = New System.Windows.Forms.CheckBox()
        Me.selectorAjustarTabela = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDataFim = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoDataInicio = New System.Windows.Forms.DateTimePicker()
        Me.contentorPrincipal = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProForma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoModulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoNovaFactura = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ver2ªViaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoRecarregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnularDocumentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerarFacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerarFactraReciboToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panelTopo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.contentorPrincipal.SuspendLayout()
        Me.rodape.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelTopo
        '
        Me.panelTopo.BackColor = System.Drawing.Color.White
        Me.panelTopo.Controls.Add(Me.GroupBox1)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(1075, 66)
        Me.panelTopo.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.botaoSegundaVia)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.botaoAnular)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1075, 66)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(640, 12)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(167, 39)
        Me.Button4.TabIndex = 57
        Me.Button4.Text = "Importar dados"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(505, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 39)
        Me.Button2.TabIndex = 56
        Me.Button2.Text = "Gerar FR"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(386, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 39)
        Me.Button1.TabIndex = 55
        Me.Button1.Text = "Gerar FT"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(8, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(121, 39)
        Me.Button3.TabIndex = 54
        Me.Button3.Text = "Pró-Forma"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'botaoSegundaVia
        '
        Me.botaoSegundaVia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSegundaVia.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSegundaVia.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSegundaVia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSegundaVia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSegundaVia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoSegundaVia.Image = CType(resources.GetObject("botaoSegundaVia.Image"), System.Drawing.Image)
        Me.botaoSegundaVia.Location = New System.Drawing.Point(135, 12)
        Me.botaoSegundaVia.Name = "botaoSegundaVia"
        Me.botaoSegundaVia.Size = New System.Drawing.Size(125, 39)
        Me.botaoSegundaVia.TabIndex = 53
        Me.botaoSegundaVia.Text = "Emitir 2ª Via"
        Me.botaoSegundaVia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSegundaVia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSegundaVia.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.legendaProformidade)
        Me.Panel3.Controls.Add(Me.botaoRelatorio)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(813, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(259, 47)
        Me.Panel3.TabIndex = 50
        '
        'legendaProformidade
        '
        Me.legendaProformidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.legendaProformidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaProformidade.Location = New System.Drawing.Point(11, 12)
        Me.legendaProformidade.Name = "legendaProformidade"
        Me.legendaProformidade.Size = New System.Drawing.Size(100, 23)
        Me.legendaProformidade.TabIndex = 52
        Me.legendaProformidade.Text = "------"
        Me.legendaProformidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoRelatorio
        '
        Me.botaoRelatorio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRelatorio.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRelatorio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRelatorio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRelatorio.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRelatorio.ForeColor = System.Drawing.Color.Black
        Me.botaoRelatorio.Image = CType(resources.GetObject("botaoRelatorio.Image"), System.Drawing.Image)
        Me.botaoRelatorio.Location = New System.Drawing.Point(120, 3)
        Me.botaoRelatorio.Name = "botaoRelatorio"
        Me.botaoRelatorio.Size = New System.Drawing.Size(134, 39)
        Me.botaoRelatorio.TabIndex = 51
        Me.botaoRelatorio.Text = "Relatorio"
        Me.botaoRelatorio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRelatorio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRelatorio.UseVisualStyleBackColor = True
        '
        'botaoAnular
        '
        Me.botaoAnular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAnular.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAnular.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAnular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAnular.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAnular.ForeColor = System.Drawing.Color.Black
        Me.botaoAnular.Image = CType(resources.GetObject("botaoAnular.Image"), System.Drawing.Image)
        Me.botaoAnular.Location = New System.Drawing.Point(267, 12)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(113, 39)
        Me.botaoAnular.TabIndex = 49
        Me.botaoAnular.Text = "Anular"
        Me.botaoAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAnular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAnular.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RichTextBox1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Location = New System.Drawing.Point(424, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(170, 57)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pesquisar por cliente"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(4, 22)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(160, 26)
        Me.RichTextBox1.TabIndex = 34
        Me.RichTextBox1.Text = ""
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.selectorEfecticados)
        Me.Panel2.Controls.Add(Me.selectorAjustarTabela)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 264)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1075, 57)
        Me.Panel2.TabIndex = 1
        '
        'selectorEfecticados
        '
        Me.selectorEfecticados.AutoSize = True
        Me.selectorEfecticados.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorEfecticados.Location = New System.Drawing.Point(600, 19)
        Me.selectorEfecticados.Name = "selectorEfecticados"
        Me.selectorEfecticados.Size = New System.Drawing.Size(154, 21)
        Me.selectorEfecticados.TabIndex = 49
        Me.selectorEfecticados.Text = "Mostrar efectivadas"
        Me.selectorEfecticados.UseVisualStyleBackColor = True
        '
        'selectorAjustarTabela
        '
        Me.selectorAjustarTabela.AutoSize = True
        Me.selectorAjustarTabela.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorAjustarTabela.Location = New System.Drawing.Point(817, 19)
        Me.selectorAjustarTabela.Name = "selectorAjustarTabela"
        Me.selectorAjustarTabela.Size = New System.Drawing.Size(117, 21)
        Me.selectorAjustarTabela.TabIndex = 48
        Me.selectorAjustarTabela.Text = "Ajustar tabela"
        Me.selectorAjustarTabela.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 57)
        Me.Panel1.TabIndex = 47
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.textoDataFim)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.textoDataInicio)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(389, 57)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Seleccione o periodo"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(198, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 26)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "até"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDataFim
        '
        Me.textoDataFim.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataFim.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataFim.Location = New System.Drawing.Point(249, 22)
        Me.textoDataFim.Name = "textoDataFim"
        Me.textoDataFim.Size = New System.Drawing.Size(120, 26)
        Me.textoDataFim.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 26)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "De:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataInicio
        '
        Me.textoDataInicio.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataInicio.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataInicio.Location = New System.Drawing.Point(52, 21)
        Me.textoDataInicio.Name = "textoDataInicio"
        Me.textoDataInicio.Size = New System.Drawing.Size(137, 26)
        Me.textoDataInicio.TabIndex = 3
        '
        'contentorPrincipal
        '
        Me.contentorPrincipal.Controls.Add(Me.rodape)
        Me.contentorPrincipal.Controls.Add(Me.Tabela)
        Me.contentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorPrincipal.Location = New System.Drawing.Point(0, 66)
        Me.contentorPrincipal.Name = "contentorPrincipal"
        Me.contentorPrincipal.Size = New System.Drawing.Size(1075, 198)
        Me.contentorPrincipal.TabIndex = 2
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel5, Me.rodapeEhProForma, Me.ToolStripStatusLabel2, Me.rodapeCodigoModulo})
        Me.rodape.Location = New System.Drawing.Point(0, 176)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(1075, 22)
        Me.rodape.TabIndex = 2
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel1.Text = "Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(80, 17)
        Me.ToolStripStatusLabel5.Text = "  É pro-forma:"
        '
        'rodapeEhProForma
        '
        Me.rodapeEhProForma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProForma.Name = "rodapeEhProForma"
        Me.rodapeEhProForma.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEhProForma.Text = "False"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel2.Text = "Módulo: "
        '
        'rodapeCodigoModulo
        '
        Me.rodapeCodigoModulo.Name = "rodapeCodigoModulo"
        Me.rodapeCodigoModulo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoModulo.Text = "Vazio"
        '
        'Tabela
        '
        Me.Tabela.AllowUserToAddRows = False
        Me.Tabela.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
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
        Me.Tabela.ColumnHeadersHeight = 30
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column6, Me.Column8, Me.Column4, Me.Column5, Me.Column3, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column7, Me.Column9, Me.Column15, Me.Column14, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20})
        Me.Tabela.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tabela.DefaultCellStyle = DataGridViewCellStyle9
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela.DoubleBuffered = True
        Me.Tabela.EnableHeadersVisualStyles = False
        Me.Tabela.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.ReadOnly = True
        Me.Tabela.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.Tabela.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Tabela.RowTemplate.Height = 32
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(1075, 198)
        Me.Tabela.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoNovaFactura, Me.Ver2ªViaToolStripMenuItem, Me.opcaoRecarregar, Me.AnularDocumentoToolStripMenuItem, Me.GerarFacturaToolStripMenuItem, Me.GerarFactraReciboToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(335, 184)
        '
        'opcaoNovaFactura
        '
        Me.opcaoNovaFactura.Image = CType(resources.GetObject("opcaoNovaFactura.Image"), System.Drawing.Image)
        Me.opcaoNovaFactura.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoNovaFactura.Name = "opcaoNovaFactura"
        Me.opcaoNovaFactura.Size = New System.Drawing.Size(334, 30)
        Me.opcaoNovaFactura.Text = "Nova Factura Pró-Forma"
        '
        'Ver2ªViaToolStripMenuItem
        '
        Me.Ver2ªViaToolStripMenuItem.Image = CType(resources.GetObject("Ver2ªViaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Ver2ªViaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Ver2ªViaToolStripMenuItem.Name = "Ver2ªViaToolStripMenuItem"
        Me.Ver2ªViaToolStripMenuItem.Size = New System.Drawing.Size(334, 30)
        Me.Ver2ªViaToolStripMenuItem.Text = "Emitir Pró-Forma 2ª Via"
        '
        'opcaoRecarregar
        '
        Me.opcaoRecarregar.Image = CType(resources.GetObject("opcaoRecarregar.Image"), System.Drawing.Image)
        Me.opcaoRecarregar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoRecarregar.Name = "opcaoRecarregar"
        Me.opcaoRecarregar.Size = New System.Drawing.Size(334, 30)
        Me.opcaoRecarregar.Text = "Recarregar Tabela"
        '
        'AnularDocumentoToolStripMenuItem
        '
        Me.AnularDocumentoToolStripMenuItem.Image = CType(resources.GetObject("AnularDocumentoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnularDocumentoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AnularDocumentoToolStripMenuItem.Name = "AnularDocumentoToolStripMenuItem"
        Me.AnularDocumentoToolStripMenuItem.Size = New System.Drawing.Size(334, 30)
        Me.AnularDocumentoToolStripMenuItem.Text = "Anular Documento"
        '
        'GerarFacturaToolStripMenuItem
        '
        Me.GerarFacturaToolStripMenuItem.Image = CType(resources.GetObject("GerarFacturaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GerarFacturaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GerarFacturaToolStripMenuItem.Name = "GerarFacturaToolStripMenuItem"
        Me.GerarFacturaToolStripMenuItem.Size = New System.Drawing.Size(334, 30)
        Me.GerarFacturaToolStripMenuItem.Text = "Converter para Factura"
        '
        'GerarFactraReciboToolStripMenuItem
        '
        Me.GerarFactraReciboToolStripMenuItem.Image = CType(resources.GetObject("GerarFactraReciboToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GerarFactraReciboToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GerarFactraReciboToolStripMenuItem.Name = "GerarFactraReciboToolStripMenuItem"
        Me.GerarFactraReciboToolStripMenuItem.Size = New System.Drawing.Size(334, 30)
        Me.GerarFactraReciboToolStripMenuItem.Text = "Converter para Factura Recibo"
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "ID"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 60
        '
        'Column6
        '
        Me.Column6.HeaderText = "FACTURA"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 120
        '
        'Column8
        '
        Me.Column8.HeaderText = "DESCRIÇÃO"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        Me.Column8.Width = 250
        '
        'Column4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column4.HeaderText = "VALOR"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 150
        '
        'Column5
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column5.HeaderText = "DATA"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 170
        '
        'Column3
        '
        Me.Column3.HeaderText = "NOME DO CLIENTE"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 400
        '
        'Column10
        '
        Me.Column10.HeaderText = "Cuncluída"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        Me.Column10.Width = 80
        '
        'Column11
        '
        Me.Column11.HeaderText = "Id_Cli"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Visible = False
        Me.Column11.Width = 69
        '
        'Column12
        '
        Me.Column12.HeaderText = "Anulada"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Visible = False
        Me.Column12.Width = 88
        '
        'Column13
        '
        Me.Column13.HeaderText = "Tesouraria"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Visible = False
        Me.Column13.Width = 99
        '
        'Column7
        '
        Me.Column7.HeaderText = "Divida"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'Column9
        '
        Me.Column9.HeaderText = "EstPagamento"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        '
        'Column15
        '
        Me.Column15.HeaderText = "IdTipoDoc"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Visible = False
        '
        'Column14
        '
        Me.Column14.HeaderText = "EstadoRetNC"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Visible = False
        '
        'Column16
        '
        Me.Column16.HeaderText = "EstadoAGT"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Visible = False
        '
        'Column17
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column17.HeaderText = "ESTADO"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.Width = 160
        '
        'Column18
        '
        Me.Column18.HeaderText = "ESTADO2"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.Visible = False
        '
        'Column19
        '
        Me.Column19.HeaderText = "factura"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Visible = False
        '
        'Column20
        '
        Me.Column20.HeaderText = "VENCIMENTO"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'Fz013MenuPSUniversalPROF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.contentorPrincipal)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.panelTopo)
        Me.Name = "Fz013MenuPSUniversalPROF"
        Me.Size = New System.Drawing.Size(1075, 321)
        Me.panelTopo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.contentorPrincipal.ResumeLayout(False)
        Me.contentorPrincipal.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents contentorPrincipal As System.Windows.Forms.Panel
    Friend WithEvents Tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents opcaoRecarregar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textoDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents textoDataInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents opcaoNovaFactura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProForma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents selectorAjustarTabela As System.Windows.Forms.CheckBox
    Friend WithEvents botaoAnular As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents botaoRelatorio As System.Windows.Forms.Button
    Friend WithEvents botaoSegundaVia As System.Windows.Forms.Button
    Friend WithEvents Ver2ªViaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoModulo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaProformidade As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents AnularDocumentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GerarFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GerarFactraReciboToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selectorEfecticados As System.Windows.Forms.CheckBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
