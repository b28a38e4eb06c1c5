<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm013AddPecas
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm013AddPecas))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.menuOperacaoProduto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExcluirEsteProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelRodapeGrande = New System.Windows.Forms.Panel()
        Me.panelTotalDaGrelha = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.legendaPrecoDasPecas = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVendaServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorPecas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoBruto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoLiquido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaPesquisaporNome = New System.Windows.Forms.TabPage()
        Me.botaoAddNovaPeca = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.textoPrecoLiquidoUnitario = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoPreco = New System.Windows.Forms.Label()
        Me.textoDescontoUnitario = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoQuantidade = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.botaoAddProduto = New System.Windows.Forms.Button()
        Me.comboProduto = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.paginaPesquisaPorBarCod = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menuOperacaoProduto.SuspendLayout()
        Me.panelRodapeGrande.SuspendLayout()
        Me.panelTotalDaGrelha.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.panelRodape.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.panelTopo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaPesquisaporNome.SuspendLayout()
        CType(Me.botaoAddNovaPeca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.paginaPesquisaPorBarCod.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.panelRodape)
        Me.Panel1.Controls.Add(Me.panelTopo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(961, 565)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 202)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(961, 331)
        Me.Panel4.TabIndex = 2
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(961, 331)
        Me.Panel8.TabIndex = 196
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Controls.Add(Me.panelRodapeGrande)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(961, 331)
        Me.Panel5.TabIndex = 112
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel9.Controls.Add(Me.tabelaProdutos)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(961, 255)
        Me.Panel9.TabIndex = 1
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.tabelaProdutos.ColumnHeadersHeight = 30
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column12, Me.Column1, Me.Column13, Me.Column3, Me.Column2})
        Me.tabelaProdutos.ContextMenuStrip = Me.menuOperacaoProduto
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(961, 255)
        Me.tabelaProdutos.TabIndex = 111
        '
        'Column9
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO DO MATERI"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 450
        '
        'Column12
        '
        Me.Column12.HeaderText = "PREÇO UNITÁRIO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 120
        '
        'Column1
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column1.HeaderText = "QTD"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 50
        '
        'Column13
        '
        Me.Column13.HeaderText = "PREÇO TOTAL"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 120
        '
        'Column3
        '
        Me.Column3.HeaderText = "Desconto"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 120
        '
        'Column2
        '
        Me.Column2.HeaderText = "ID"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 50
        '
        'menuOperacaoProduto
        '
        Me.menuOperacaoProduto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuOperacaoProduto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcluirEsteProdutoToolStripMenuItem})
        Me.menuOperacaoProduto.Name = "menuOperacaoProduto"
        Me.menuOperacaoProduto.Size = New System.Drawing.Size(234, 30)
        '
        'ExcluirEsteProdutoToolStripMenuItem
        '
        Me.ExcluirEsteProdutoToolStripMenuItem.Name = "ExcluirEsteProdutoToolStripMenuItem"
        Me.ExcluirEsteProdutoToolStripMenuItem.Size = New System.Drawing.Size(233, 26)
        Me.ExcluirEsteProdutoToolStripMenuItem.Text = "Excluir este produto"
        '
        'panelRodapeGrande
        '
        Me.panelRodapeGrande.Controls.Add(Me.panelTotalDaGrelha)
        Me.panelRodapeGrande.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodapeGrande.Location = New System.Drawing.Point(0, 255)
        Me.panelRodapeGrande.Name = "panelRodapeGrande"
        Me.panelRodapeGrande.Size = New System.Drawing.Size(961, 76)
        Me.panelRodapeGrande.TabIndex = 0
        '
        'panelTotalDaGrelha
        '
        Me.panelTotalDaGrelha.Controls.Add(Me.Panel13)
        Me.panelTotalDaGrelha.Controls.Add(Me.Panel12)
        Me.panelTotalDaGrelha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelTotalDaGrelha.Location = New System.Drawing.Point(0, 0)
        Me.panelTotalDaGrelha.Name = "panelTotalDaGrelha"
        Me.panelTotalDaGrelha.Size = New System.Drawing.Size(961, 76)
        Me.panelTotalDaGrelha.TabIndex = 1
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Controls.Add(Me.Label1)
        Me.Panel13.Controls.Add(Me.legendaPrecoDasPecas)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 44)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(961, 32)
        Me.Panel13.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "TOTAL:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaPrecoDasPecas
        '
        Me.legendaPrecoDasPecas.BackColor = System.Drawing.Color.White
        Me.legendaPrecoDasPecas.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaPrecoDasPecas.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDasPecas.ForeColor = System.Drawing.Color.Green
        Me.legendaPrecoDasPecas.Location = New System.Drawing.Point(508, 0)
        Me.legendaPrecoDasPecas.Name = "legendaPrecoDasPecas"
        Me.legendaPrecoDasPecas.Size = New System.Drawing.Size(453, 32)
        Me.legendaPrecoDasPecas.TabIndex = 0
        Me.legendaPrecoDasPecas.Text = "0.000.000,00"
        Me.legendaPrecoDasPecas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(961, 44)
        Me.Panel12.TabIndex = 0
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.panelRodape.Controls.Add(Me.StatusStrip1)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 533)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(961, 32)
        Me.panelRodape.TabIndex = 1
        Me.panelRodape.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel8, Me.rodapeCodigoVendaServico, Me.ToolStripStatusLabel1, Me.rodapeValorPecas, Me.ToolStripStatusLabel2, Me.rodapeEhProforma, Me.ToolStripStatusLabel3, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel6, Me.rodapePrecoBruto, Me.ToolStripStatusLabel7, Me.rodapeDesconto, Me.ToolStripStatusLabel5, Me.rodapePrecoLiquido})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 10)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(961, 22)
        Me.StatusStrip1.TabIndex = 230
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripStatusLabel8.Text = "Id da Venda:"
        '
        'rodapeCodigoVendaServico
        '
        Me.rodapeCodigoVendaServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoVendaServico.Name = "rodapeCodigoVendaServico"
        Me.rodapeCodigoVendaServico.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoVendaServico.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(94, 17)
        Me.ToolStripStatusLabel1.Text = "Valor das  Peças:"
        '
        'rodapeValorPecas
        '
        Me.rodapeValorPecas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorPecas.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorPecas.Name = "rodapeValorPecas"
        Me.rodapeValorPecas.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorPecas.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(79, 17)
        Me.ToolStripStatusLabel2.Text = " Is pró-forma:"
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(36, 17)
        Me.rodapeEhProforma.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel3.Text = "Id Peça: "
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoProduto.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabel4.Text = "   UNITÁRIOS>>>"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel6.Text = "P Bruto:"
        '
        'rodapePrecoBruto
        '
        Me.rodapePrecoBruto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoBruto.ForeColor = System.Drawing.Color.Blue
        Me.rodapePrecoBruto.Name = "rodapePrecoBruto"
        Me.rodapePrecoBruto.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoBruto.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel7.Text = "Desconto:"
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDesconto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDesconto.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel5.Text = "P. Líquido:"
        '
        'rodapePrecoLiquido
        '
        Me.rodapePrecoLiquido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoLiquido.ForeColor = System.Drawing.Color.Blue
        Me.rodapePrecoLiquido.Name = "rodapePrecoLiquido"
        Me.rodapePrecoLiquido.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoLiquido.Text = "Vazio"
        '
        'panelTopo
        '
        Me.panelTopo.BackColor = System.Drawing.Color.White
        Me.panelTopo.Controls.Add(Me.Panel2)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(961, 202)
        Me.panelTopo.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(961, 159)
        Me.Panel2.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaPesquisaporNome)
        Me.TabControl1.Controls.Add(Me.paginaPesquisaPorBarCod)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(961, 159)
        Me.TabControl1.TabIndex = 0
        '
        'paginaPesquisaporNome
        '
        Me.paginaPesquisaporNome.Controls.Add(Me.GroupBox1)
        Me.paginaPesquisaporNome.Location = New System.Drawing.Point(4, 26)
        Me.paginaPesquisaporNome.Name = "paginaPesquisaporNome"
        Me.paginaPesquisaporNome.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaPesquisaporNome.Size = New System.Drawing.Size(953, 129)
        Me.paginaPesquisaporNome.TabIndex = 0
        Me.paginaPesquisaporNome.Text = "PESQUISAR POR NOME"
        Me.paginaPesquisaporNome.UseVisualStyleBackColor = True
        '
        'botaoAddNovaPeca
        '
        Me.botaoAddNovaPeca.Image = CType(resources.GetObject("botaoAddNovaPeca.Image"), System.Drawing.Image)
        Me.botaoAddNovaPeca.Location = New System.Drawing.Point(829, 16)
        Me.botaoAddNovaPeca.Name = "botaoAddNovaPeca"
        Me.botaoAddNovaPeca.Size = New System.Drawing.Size(34, 30)
        Me.botaoAddNovaPeca.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddNovaPeca.TabIndex = 222
        Me.botaoAddNovaPeca.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.botaoAddNovaPeca)
        Me.GroupBox1.Controls.Add(Me.textoPrecoLiquidoUnitario)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.textoPreco)
        Me.GroupBox1.Controls.Add(Me.textoDescontoUnitario)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.textoQuantidade)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.botaoAddProduto)
        Me.GroupBox1.Controls.Add(Me.comboProduto)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(908, 119)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Escolha o produto"
        '
        'textoPrecoLiquidoUnitario
        '
        Me.textoPrecoLiquidoUnitario.BackColor = System.Drawing.Color.Gainsboro
        Me.textoPrecoLiquidoUnitario.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoLiquidoUnitario.Location = New System.Drawing.Point(351, 85)
        Me.textoPrecoLiquidoUnitario.Name = "textoPrecoLiquidoUnitario"
        Me.textoPrecoLiquidoUnitario.Size = New System.Drawing.Size(185, 27)
        Me.textoPrecoLiquidoUnitario.TabIndex = 222
        Me.textoPrecoLiquidoUnitario.Text = "---"
        Me.textoPrecoLiquidoUnitario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(351, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(185, 27)
        Me.Label5.TabIndex = 221
        Me.Label5.Text = "Preço Líquido:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoPreco
        '
        Me.textoPreco.BackColor = System.Drawing.Color.Gainsboro
        Me.textoPreco.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPreco.Location = New System.Drawing.Point(6, 86)
        Me.textoPreco.Name = "textoPreco"
        Me.textoPreco.Size = New System.Drawing.Size(185, 27)
        Me.textoPreco.TabIndex = 220
        Me.textoPreco.Text = "---"
        Me.textoPreco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDescontoUnitario
        '
        Me.textoDescontoUnitario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescontoUnitario.Location = New System.Drawing.Point(210, 86)
        Me.textoDescontoUnitario.Name = "textoDescontoUnitario"
        Me.textoDescontoUnitario.Size = New System.Drawing.Size(122, 27)
        Me.textoDescontoUnitario.TabIndex = 219
        Me.textoDescontoUnitario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(210, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 27)
        Me.Label3.TabIndex = 218
        Me.Label3.Text = "Desconto:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(598, 80)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(72, 33)
        Me.textoQuantidade.TabIndex = 216
        Me.textoQuantidade.Text = "1"
        Me.textoQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(185, 27)
        Me.Label2.TabIndex = 212
        Me.Label2.Text = "Preço bruto:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoAddProduto
        '
        Me.botaoAddProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddProduto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddProduto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddProduto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddProduto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddProduto.Image = CType(resources.GetObject("botaoAddProduto.Image"), System.Drawing.Image)
        Me.botaoAddProduto.Location = New System.Drawing.Point(688, 50)
        Me.botaoAddProduto.Name = "botaoAddProduto"
        Me.botaoAddProduto.Size = New System.Drawing.Size(135, 62)
        Me.botaoAddProduto.TabIndex = 211
        Me.botaoAddProduto.Text = "Adicionar"
        Me.botaoAddProduto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddProduto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddProduto.UseVisualStyleBackColor = True
        '
        'comboProduto
        '
        Me.comboProduto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboProduto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboProduto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.comboProduto.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProduto.FormattingEnabled = True
        Me.comboProduto.Location = New System.Drawing.Point(5, 16)
        Me.comboProduto.Name = "comboProduto"
        Me.comboProduto.Size = New System.Drawing.Size(818, 30)
        Me.comboProduto.TabIndex = 207
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(598, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 26)
        Me.Label7.TabIndex = 208
        Me.Label7.Text = "QTD:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaPesquisaPorBarCod
        '
        Me.paginaPesquisaPorBarCod.Controls.Add(Me.GroupBox3)
        Me.paginaPesquisaPorBarCod.Location = New System.Drawing.Point(4, 26)
        Me.paginaPesquisaPorBarCod.Name = "paginaPesquisaPorBarCod"
        Me.paginaPesquisaPorBarCod.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaPesquisaPorBarCod.Size = New System.Drawing.Size(953, 129)
        Me.paginaPesquisaPorBarCod.TabIndex = 1
        Me.paginaPesquisaPorBarCod.Text = "PESQUISAR COM LEITOR"
        Me.paginaPesquisaPorBarCod.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1164, 102)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Accione o Leitor de côdigo de barras"
        '
        'frm013AddPecas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(961, 565)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm013AddPecas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ADICIONANDO PEÇAS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuOperacaoProduto.ResumeLayout(False)
        Me.panelRodapeGrande.ResumeLayout(False)
        Me.panelTotalDaGrelha.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.panelRodape.ResumeLayout(False)
        Me.panelRodape.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.panelTopo.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaPesquisaporNome.ResumeLayout(False)
        CType(Me.botaoAddNovaPeca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.paginaPesquisaPorBarCod.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents menuOperacaoProduto As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExcluirEsteProdutoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaPrecoDasPecas As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVendaServico As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaPesquisaporNome As System.Windows.Forms.TabPage
    Friend WithEvents paginaPesquisaPorBarCod As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoAddProduto As System.Windows.Forms.Button
    Friend WithEvents comboProduto As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tabelaProdutos As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents panelRodapeGrande As System.Windows.Forms.Panel
    Friend WithEvents panelTotalDaGrelha As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents rodapeValorPecas As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoQuantidade As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents botaoAddNovaPeca As System.Windows.Forms.PictureBox
    Friend WithEvents textoDescontoUnitario As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoPreco As System.Windows.Forms.Label
    Friend WithEvents textoPrecoLiquidoUnitario As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoLiquido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoBruto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
