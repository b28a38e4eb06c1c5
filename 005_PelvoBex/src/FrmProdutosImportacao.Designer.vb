<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProdutosImportacao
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdutosImportacao))
        Me.painelGeral = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.painelCentro = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValeIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeDoImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaminhoDoExcel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalPronto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoValidaModeloDaTabela = New System.Windows.Forms.Label()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImpostoSige = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel27 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImpostoAGT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCidgoMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.botaoExcluir = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoExcluirDuplicado = New System.Windows.Forms.ToolStripMenuItem()
        Me.painelEsquerda = New System.Windows.Forms.Panel()
        Me.painelDireitaCentro = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tocador1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.legendaProdutoNomeAzul = New System.Windows.Forms.Label()
        Me.legendaProdutoCodigoVermelho = New System.Windows.Forms.Label()
        Me.legendaProdutoNomeVermelho = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rodapeIvaIncorrecto = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rodapeLegendaDisponivel = New System.Windows.Forms.Label()
        Me.rodapeDuplicadosNaPlanilha = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rodapeTotalCodigoDuplicados = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rodapeotalNomesDuplicados = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rodapeTotalEncontrados = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.painelDireitaBaixo = New System.Windows.Forms.Panel()
        Me.selectorrInformaDuplicacao = New System.Windows.Forms.CheckBox()
        Me.selectorAjustarTabela = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoSair = New System.Windows.Forms.Button()
        Me.legendataXaDoIva = New System.Windows.Forms.Label()
        Me.comboImposto = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.comboMotivoIsencao = New System.Windows.Forms.ComboBox()
        Me.legendaMotivoDeIsencao = New System.Windows.Forms.Label()
        Me.painelDireitaTopo = New System.Windows.Forms.Panel()
        Me.botaoMudar = New System.Windows.Forms.Button()
        Me.painelTopo = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoBuscarFicheiro1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjudaModeloDaPlanílhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GravarOsDadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Imagensadrao = New System.Windows.Forms.ImageList(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.textoNumeroColunas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalItensDuplicados = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.painelGeral.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.painelCentro.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.rodape2.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.painelEsquerda.SuspendLayout()
        Me.painelDireitaCentro.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Tocador1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.painelDireitaBaixo.SuspendLayout()
        Me.painelDireitaTopo.SuspendLayout()
        Me.painelTopo.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelGeral
        '
        Me.painelGeral.Controls.Add(Me.Panel4)
        Me.painelGeral.Controls.Add(Me.painelTopo)
        Me.painelGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelGeral.Location = New System.Drawing.Point(0, 0)
        Me.painelGeral.Name = "painelGeral"
        Me.painelGeral.Size = New System.Drawing.Size(1063, 738)
        Me.painelGeral.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.painelCentro)
        Me.Panel4.Controls.Add(Me.painelEsquerda)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 35)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1063, 703)
        Me.Panel4.TabIndex = 2
        '
        'painelCentro
        '
        Me.painelCentro.Controls.Add(Me.Label2)
        Me.painelCentro.Controls.Add(Me.rodape1)
        Me.painelCentro.Controls.Add(Me.textoValidaModeloDaTabela)
        Me.painelCentro.Controls.Add(Me.rodape2)
        Me.painelCentro.Controls.Add(Me.Tabela)
        Me.painelCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelCentro.Location = New System.Drawing.Point(311, 0)
        Me.painelCentro.Name = "painelCentro"
        Me.painelCentro.Size = New System.Drawing.Size(752, 703)
        Me.painelCentro.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(191, 345)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(430, 217)
        Me.Label2.TabIndex = 408
        Me.Label2.Text = "GRAVANDO..."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'rodape1
        '
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel25, Me.rodapeValeIva, Me.ToolStripStatusLabel34, Me.rodapeNomeDoImposto, Me.ToolStripStatusLabel1, Me.rodapeCaminhoDoExcel, Me.ToolStripStatusLabel2, Me.textoNumeroColunas, Me.ToolStripStatusLabel4, Me.rodapeTotalPronto, Me.ToolStripStatusLabel17, Me.rodapeEntidade})
        Me.rodape1.Location = New System.Drawing.Point(0, 659)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(752, 22)
        Me.rodape1.TabIndex = 376
        Me.rodape1.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel25.Text = "Vale IVA: "
        '
        'rodapeValeIva
        '
        Me.rodapeValeIva.Name = "rodapeValeIva"
        Me.rodapeValeIva.Size = New System.Drawing.Size(31, 17)
        Me.rodapeValeIva.Text = "True"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(93, 17)
        Me.ToolStripStatusLabel34.Text = "Nome Imposto: "
        '
        'rodapeNomeDoImposto
        '
        Me.rodapeNomeDoImposto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeDoImposto.Name = "rodapeNomeDoImposto"
        Me.rodapeNomeDoImposto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNomeDoImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel1.Text = "   Caminho:"
        '
        'rodapeCaminhoDoExcel
        '
        Me.rodapeCaminhoDoExcel.Name = "rodapeCaminhoDoExcel"
        Me.rodapeCaminhoDoExcel.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCaminhoDoExcel.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel4.Text = "Pronto: "
        '
        'rodapeTotalPronto
        '
        Me.rodapeTotalPronto.Name = "rodapeTotalPronto"
        Me.rodapeTotalPronto.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalPronto.Text = "0"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel17.Text = "Entidade: "
        '
        'rodapeEntidade
        '
        Me.rodapeEntidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEntidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeEntidade.Name = "rodapeEntidade"
        Me.rodapeEntidade.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEntidade.Text = "0"
        '
        'textoValidaModeloDaTabela
        '
        Me.textoValidaModeloDaTabela.BackColor = System.Drawing.Color.Gainsboro
        Me.textoValidaModeloDaTabela.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValidaModeloDaTabela.ForeColor = System.Drawing.Color.Red
        Me.textoValidaModeloDaTabela.Location = New System.Drawing.Point(128, 46)
        Me.textoValidaModeloDaTabela.Name = "textoValidaModeloDaTabela"
        Me.textoValidaModeloDaTabela.Size = New System.Drawing.Size(555, 276)
        Me.textoValidaModeloDaTabela.TabIndex = 379
        Me.textoValidaModeloDaTabela.Text = "Tipo de Imposto:"
        Me.textoValidaModeloDaTabela.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel29, Me.rodapeCodigoImpostoSige, Me.ToolStripStatusLabel27, Me.rodapeCodigoImpostoAGT, Me.ToolStripStatusLabel11, Me.rodapeCodigoCategoriaImposto, Me.ToolStripStatusLabel26, Me.rodapeNomeMotivo, Me.ToolStripStatusLabel23, Me.rodapeTaxaImposto, Me.ToolStripStatusLabel7, Me.rodapeCidgoMotivo})
        Me.rodape2.Location = New System.Drawing.Point(0, 681)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(752, 22)
        Me.rodape2.TabIndex = 375
        Me.rodape2.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel29.Text = "Id Imposto: "
        '
        'rodapeCodigoImpostoSige
        '
        Me.rodapeCodigoImpostoSige.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImpostoSige.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoImpostoSige.Name = "rodapeCodigoImpostoSige"
        Me.rodapeCodigoImpostoSige.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoImpostoSige.Text = "Vazio"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(104, 17)
        Me.ToolStripStatusLabel27.Text = "Id Imposto (AGT): "
        '
        'rodapeCodigoImpostoAGT
        '
        Me.rodapeCodigoImpostoAGT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImpostoAGT.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoImpostoAGT.Name = "rodapeCodigoImpostoAGT"
        Me.rodapeCodigoImpostoAGT.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoImpostoAGT.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(80, 17)
        Me.ToolStripStatusLabel11.Text = "Cat_Imposto: "
        '
        'rodapeCodigoCategoriaImposto
        '
        Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaImposto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
        Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel26.Text = "Nome mot: "
        '
        'rodapeNomeMotivo
        '
        Me.rodapeNomeMotivo.Name = "rodapeNomeMotivo"
        Me.rodapeNomeMotivo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeNomeMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel23.Text = "  Taxa: "
        '
        'rodapeTaxaImposto
        '
        Me.rodapeTaxaImposto.Name = "rodapeTaxaImposto"
        Me.rodapeTaxaImposto.Size = New System.Drawing.Size(35, 17)
        Me.rodapeTaxaImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(84, 17)
        Me.ToolStripStatusLabel7.Text = "  Cod_Motivo: "
        '
        'rodapeCidgoMotivo
        '
        Me.rodapeCidgoMotivo.Name = "rodapeCidgoMotivo"
        Me.rodapeCidgoMotivo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCidgoMotivo.Text = "Vazio"
        '
        'Tabela
        '
        Me.Tabela.AllowUserToAddRows = False
        Me.Tabela.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Tabela.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.Tabela.BackgroundColor = System.Drawing.Color.White
        Me.Tabela.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Tabela.ColumnHeadersHeight = 20
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.Tabela.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tabela.DefaultCellStyle = DataGridViewCellStyle3
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela.DoubleBuffered = True
        Me.Tabela.EnableHeadersVisualStyles = False
        Me.Tabela.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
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
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.Tabela.RowTemplate.Height = 28
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(752, 703)
        Me.Tabela.TabIndex = 2
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoExcluir, Me.botaoExcluirDuplicado})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(262, 64)
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Image = CType(resources.GetObject("botaoExcluir.Image"), System.Drawing.Image)
        Me.botaoExcluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(261, 30)
        Me.botaoExcluir.Text = "Excluir existente"
        '
        'botaoExcluirDuplicado
        '
        Me.botaoExcluirDuplicado.Image = CType(resources.GetObject("botaoExcluirDuplicado.Image"), System.Drawing.Image)
        Me.botaoExcluirDuplicado.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoExcluirDuplicado.Name = "botaoExcluirDuplicado"
        Me.botaoExcluirDuplicado.Size = New System.Drawing.Size(261, 30)
        Me.botaoExcluirDuplicado.Text = "Excluir todos duplicados"
        '
        'painelEsquerda
        '
        Me.painelEsquerda.BackColor = System.Drawing.Color.White
        Me.painelEsquerda.Controls.Add(Me.painelDireitaCentro)
        Me.painelEsquerda.Controls.Add(Me.painelDireitaBaixo)
        Me.painelEsquerda.Controls.Add(Me.painelDireitaTopo)
        Me.painelEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.painelEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.painelEsquerda.Name = "painelEsquerda"
        Me.painelEsquerda.Size = New System.Drawing.Size(311, 703)
        Me.painelEsquerda.TabIndex = 1
        '
        'painelDireitaCentro
        '
        Me.painelDireitaCentro.Controls.Add(Me.Panel2)
        Me.painelDireitaCentro.Controls.Add(Me.Panel1)
        Me.painelDireitaCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelDireitaCentro.Location = New System.Drawing.Point(0, 47)
        Me.painelDireitaCentro.Name = "painelDireitaCentro"
        Me.painelDireitaCentro.Size = New System.Drawing.Size(311, 476)
        Me.painelDireitaCentro.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tocador1)
        Me.Panel2.Controls.Add(Me.legendaProdutoNomeAzul)
        Me.Panel2.Controls.Add(Me.legendaProdutoCodigoVermelho)
        Me.Panel2.Controls.Add(Me.legendaProdutoNomeVermelho)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 213)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(311, 263)
        Me.Panel2.TabIndex = 6
        '
        'Tocador1
        '
        Me.Tocador1.Enabled = True
        Me.Tocador1.Location = New System.Drawing.Point(65, 167)
        Me.Tocador1.Name = "Tocador1"
        Me.Tocador1.OcxState = CType(resources.GetObject("Tocador1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Tocador1.Size = New System.Drawing.Size(175, 51)
        Me.Tocador1.TabIndex = 384
        Me.Tocador1.Visible = False
        '
        'legendaProdutoNomeAzul
        '
        Me.legendaProdutoNomeAzul.BackColor = System.Drawing.Color.Transparent
        Me.legendaProdutoNomeAzul.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaProdutoNomeAzul.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaProdutoNomeAzul.ForeColor = System.Drawing.Color.Blue
        Me.legendaProdutoNomeAzul.Location = New System.Drawing.Point(0, 90)
        Me.legendaProdutoNomeAzul.Name = "legendaProdutoNomeAzul"
        Me.legendaProdutoNomeAzul.Size = New System.Drawing.Size(311, 33)
        Me.legendaProdutoNomeAzul.TabIndex = 383
        Me.legendaProdutoNomeAzul.Text = "O produto está duplicado na planílha."
        Me.legendaProdutoNomeAzul.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.legendaProdutoNomeAzul.Visible = False
        '
        'legendaProdutoCodigoVermelho
        '
        Me.legendaProdutoCodigoVermelho.BackColor = System.Drawing.Color.Transparent
        Me.legendaProdutoCodigoVermelho.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaProdutoCodigoVermelho.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaProdutoCodigoVermelho.ForeColor = System.Drawing.Color.Red
        Me.legendaProdutoCodigoVermelho.Location = New System.Drawing.Point(0, 45)
        Me.legendaProdutoCodigoVermelho.Name = "legendaProdutoCodigoVermelho"
        Me.legendaProdutoCodigoVermelho.Size = New System.Drawing.Size(311, 45)
        Me.legendaProdutoCodigoVermelho.TabIndex = 382
        Me.legendaProdutoCodigoVermelho.Text = "Todos côdigos de barras à vermelho já existem no sitema, mas não se preocupe, ser" & _
            "ão ignorados. "
        Me.legendaProdutoCodigoVermelho.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.legendaProdutoCodigoVermelho.Visible = False
        '
        'legendaProdutoNomeVermelho
        '
        Me.legendaProdutoNomeVermelho.BackColor = System.Drawing.Color.Transparent
        Me.legendaProdutoNomeVermelho.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaProdutoNomeVermelho.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaProdutoNomeVermelho.ForeColor = System.Drawing.Color.Red
        Me.legendaProdutoNomeVermelho.Location = New System.Drawing.Point(0, 0)
        Me.legendaProdutoNomeVermelho.Name = "legendaProdutoNomeVermelho"
        Me.legendaProdutoNomeVermelho.Size = New System.Drawing.Size(311, 45)
        Me.legendaProdutoNomeVermelho.TabIndex = 381
        Me.legendaProdutoNomeVermelho.Text = "Todos nomes de produtos à vermelho, já existem no sistema-Podem ser apagados. Dê " & _
            "um clique direito e vê as opções."
        Me.legendaProdutoNomeVermelho.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.legendaProdutoNomeVermelho.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(311, 213)
        Me.Panel1.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.rodapeTotalItensDuplicados)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.rodapeIvaIncorrecto)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.rodapeLegendaDisponivel)
        Me.GroupBox1.Controls.Add(Me.rodapeDuplicadosNaPlanilha)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.rodapeTotalCodigoDuplicados)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.rodapeotalNomesDuplicados)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.rodapeTotalEncontrados)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 213)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Estatística"
        '
        'rodapeIvaIncorrecto
        '
        Me.rodapeIvaIncorrecto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rodapeIvaIncorrecto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIvaIncorrecto.ForeColor = System.Drawing.Color.Green
        Me.rodapeIvaIncorrecto.Location = New System.Drawing.Point(247, 182)
        Me.rodapeIvaIncorrecto.Name = "rodapeIvaIncorrecto"
        Me.rodapeIvaIncorrecto.Size = New System.Drawing.Size(53, 23)
        Me.rodapeIvaIncorrecto.TabIndex = 409
        Me.rodapeIvaIncorrecto.Text = "---"
        Me.rodapeIvaIncorrecto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 182)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(235, 23)
        Me.Label4.TabIndex = 408
        Me.Label4.Text = "IVA Incorrecto:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rodapeLegendaDisponivel
        '
        Me.rodapeLegendaDisponivel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rodapeLegendaDisponivel.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeLegendaDisponivel.ForeColor = System.Drawing.Color.Green
        Me.rodapeLegendaDisponivel.Location = New System.Drawing.Point(248, 156)
        Me.rodapeLegendaDisponivel.Name = "rodapeLegendaDisponivel"
        Me.rodapeLegendaDisponivel.Size = New System.Drawing.Size(53, 23)
        Me.rodapeLegendaDisponivel.TabIndex = 406
        Me.rodapeLegendaDisponivel.Text = "---"
        Me.rodapeLegendaDisponivel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rodapeDuplicadosNaPlanilha
        '
        Me.rodapeDuplicadosNaPlanilha.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rodapeDuplicadosNaPlanilha.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDuplicadosNaPlanilha.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDuplicadosNaPlanilha.Location = New System.Drawing.Point(250, 129)
        Me.rodapeDuplicadosNaPlanilha.Name = "rodapeDuplicadosNaPlanilha"
        Me.rodapeDuplicadosNaPlanilha.Size = New System.Drawing.Size(53, 23)
        Me.rodapeDuplicadosNaPlanilha.TabIndex = 405
        Me.rodapeDuplicadosNaPlanilha.Text = "---"
        Me.rodapeDuplicadosNaPlanilha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(235, 23)
        Me.Label7.TabIndex = 404
        Me.Label7.Text = "Itens duplicados na planílha:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(7, 156)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(235, 23)
        Me.Label10.TabIndex = 400
        Me.Label10.Text = "Pontos para gravação:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rodapeTotalCodigoDuplicados
        '
        Me.rodapeTotalCodigoDuplicados.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rodapeTotalCodigoDuplicados.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalCodigoDuplicados.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalCodigoDuplicados.Location = New System.Drawing.Point(250, 73)
        Me.rodapeTotalCodigoDuplicados.Name = "rodapeTotalCodigoDuplicados"
        Me.rodapeTotalCodigoDuplicados.Size = New System.Drawing.Size(53, 23)
        Me.rodapeTotalCodigoDuplicados.TabIndex = 399
        Me.rodapeTotalCodigoDuplicados.Text = "---"
        Me.rodapeTotalCodigoDuplicados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(7, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(235, 23)
        Me.Label8.TabIndex = 398
        Me.Label8.Text = "Côd. Barras já existentes no sistema:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rodapeotalNomesDuplicados
        '
        Me.rodapeotalNomesDuplicados.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rodapeotalNomesDuplicados.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeotalNomesDuplicados.ForeColor = System.Drawing.Color.Red
        Me.rodapeotalNomesDuplicados.Location = New System.Drawing.Point(250, 46)
        Me.rodapeotalNomesDuplicados.Name = "rodapeotalNomesDuplicados"
        Me.rodapeotalNomesDuplicados.Size = New System.Drawing.Size(53, 23)
        Me.rodapeotalNomesDuplicados.TabIndex = 397
        Me.rodapeotalNomesDuplicados.Text = "---"
        Me.rodapeotalNomesDuplicados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(7, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(235, 23)
        Me.Label6.TabIndex = 396
        Me.Label6.Text = "Nomes já existentes no sistema:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rodapeTotalEncontrados
        '
        Me.rodapeTotalEncontrados.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rodapeTotalEncontrados.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalEncontrados.ForeColor = System.Drawing.Color.Black
        Me.rodapeTotalEncontrados.Location = New System.Drawing.Point(250, 19)
        Me.rodapeTotalEncontrados.Name = "rodapeTotalEncontrados"
        Me.rodapeTotalEncontrados.Size = New System.Drawing.Size(53, 23)
        Me.rodapeTotalEncontrados.TabIndex = 395
        Me.rodapeTotalEncontrados.Text = "---"
        Me.rodapeTotalEncontrados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(7, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 23)
        Me.Label3.TabIndex = 394
        Me.Label3.Text = "Total encontrados:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'painelDireitaBaixo
        '
        Me.painelDireitaBaixo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.painelDireitaBaixo.Controls.Add(Me.selectorrInformaDuplicacao)
        Me.painelDireitaBaixo.Controls.Add(Me.selectorAjustarTabela)
        Me.painelDireitaBaixo.Controls.Add(Me.Button1)
        Me.painelDireitaBaixo.Controls.Add(Me.botaoSair)
        Me.painelDireitaBaixo.Controls.Add(Me.legendataXaDoIva)
        Me.painelDireitaBaixo.Controls.Add(Me.comboImposto)
        Me.painelDireitaBaixo.Controls.Add(Me.Label23)
        Me.painelDireitaBaixo.Controls.Add(Me.comboMotivoIsencao)
        Me.painelDireitaBaixo.Controls.Add(Me.legendaMotivoDeIsencao)
        Me.painelDireitaBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.painelDireitaBaixo.Location = New System.Drawing.Point(0, 523)
        Me.painelDireitaBaixo.Name = "painelDireitaBaixo"
        Me.painelDireitaBaixo.Size = New System.Drawing.Size(311, 180)
        Me.painelDireitaBaixo.TabIndex = 3
        '
        'selectorrInformaDuplicacao
        '
        Me.selectorrInformaDuplicacao.AutoSize = True
        Me.selectorrInformaDuplicacao.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorrInformaDuplicacao.Location = New System.Drawing.Point(8, 149)
        Me.selectorrInformaDuplicacao.Name = "selectorrInformaDuplicacao"
        Me.selectorrInformaDuplicacao.Size = New System.Drawing.Size(203, 20)
        Me.selectorrInformaDuplicacao.TabIndex = 401
        Me.selectorrInformaDuplicacao.Text = "Informar duplicação de produto"
        Me.selectorrInformaDuplicacao.UseVisualStyleBackColor = True
        '
        'selectorAjustarTabela
        '
        Me.selectorAjustarTabela.AutoSize = True
        Me.selectorAjustarTabela.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorAjustarTabela.Location = New System.Drawing.Point(8, 118)
        Me.selectorAjustarTabela.Name = "selectorAjustarTabela"
        Me.selectorAjustarTabela.Size = New System.Drawing.Size(93, 17)
        Me.selectorAjustarTabela.TabIndex = 400
        Me.selectorAjustarTabela.Text = "Ajustar colunas"
        Me.selectorAjustarTabela.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(202, 108)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 32)
        Me.Button1.TabIndex = 380
        Me.Button1.Text = "Gravar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.botaoSair.Location = New System.Drawing.Point(108, 108)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(88, 32)
        Me.botaoSair.TabIndex = 379
        Me.botaoSair.Text = "Sair"
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSair.UseVisualStyleBackColor = True
        '
        'legendataXaDoIva
        '
        Me.legendataXaDoIva.BackColor = System.Drawing.Color.White
        Me.legendataXaDoIva.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendataXaDoIva.ForeColor = System.Drawing.Color.Blue
        Me.legendataXaDoIva.Location = New System.Drawing.Point(245, 27)
        Me.legendataXaDoIva.Name = "legendataXaDoIva"
        Me.legendataXaDoIva.Size = New System.Drawing.Size(56, 23)
        Me.legendataXaDoIva.TabIndex = 393
        Me.legendataXaDoIva.Text = "---"
        Me.legendataXaDoIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboImposto
        '
        Me.comboImposto.BackColor = System.Drawing.Color.White
        Me.comboImposto.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboImposto.ForeColor = System.Drawing.Color.Black
        Me.comboImposto.FormattingEnabled = True
        Me.comboImposto.Location = New System.Drawing.Point(10, 27)
        Me.comboImposto.Name = "comboImposto"
        Me.comboImposto.Size = New System.Drawing.Size(230, 25)
        Me.comboImposto.TabIndex = 389
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(9, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(292, 17)
        Me.Label23.TabIndex = 390
        Me.Label23.Text = "Imposto:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboMotivoIsencao
        '
        Me.comboMotivoIsencao.BackColor = System.Drawing.Color.White
        Me.comboMotivoIsencao.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMotivoIsencao.ForeColor = System.Drawing.Color.Black
        Me.comboMotivoIsencao.FormattingEnabled = True
        Me.comboMotivoIsencao.Location = New System.Drawing.Point(10, 77)
        Me.comboMotivoIsencao.Name = "comboMotivoIsencao"
        Me.comboMotivoIsencao.Size = New System.Drawing.Size(292, 25)
        Me.comboMotivoIsencao.TabIndex = 391
        '
        'legendaMotivoDeIsencao
        '
        Me.legendaMotivoDeIsencao.BackColor = System.Drawing.Color.White
        Me.legendaMotivoDeIsencao.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMotivoDeIsencao.Location = New System.Drawing.Point(9, 56)
        Me.legendaMotivoDeIsencao.Name = "legendaMotivoDeIsencao"
        Me.legendaMotivoDeIsencao.Size = New System.Drawing.Size(292, 17)
        Me.legendaMotivoDeIsencao.TabIndex = 392
        Me.legendaMotivoDeIsencao.Text = "Mot. Isenção:"
        Me.legendaMotivoDeIsencao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'painelDireitaTopo
        '
        Me.painelDireitaTopo.Controls.Add(Me.botaoMudar)
        Me.painelDireitaTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelDireitaTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelDireitaTopo.Name = "painelDireitaTopo"
        Me.painelDireitaTopo.Size = New System.Drawing.Size(311, 47)
        Me.painelDireitaTopo.TabIndex = 2
        '
        'botaoMudar
        '
        Me.botaoMudar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoMudar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoMudar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoMudar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoMudar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoMudar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoMudar.Image = CType(resources.GetObject("botaoMudar.Image"), System.Drawing.Image)
        Me.botaoMudar.Location = New System.Drawing.Point(3, 6)
        Me.botaoMudar.Name = "botaoMudar"
        Me.botaoMudar.Size = New System.Drawing.Size(238, 32)
        Me.botaoMudar.TabIndex = 378
        Me.botaoMudar.Text = "Carregar planília do Excel"
        Me.botaoMudar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoMudar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoMudar.UseVisualStyleBackColor = True
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.Panel5)
        Me.painelTopo.Controls.Add(Me.Panel3)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(1063, 35)
        Me.painelTopo.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(311, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(752, 35)
        Me.Panel5.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(752, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "FERRAMENTA DE IMPORTAÇÃO DE PRODUTOS/SERVIÇOS (DA PLANÍLHA)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MenuStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(311, 35)
        Me.Panel3.TabIndex = 1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SairToolStripMenuItem, Me.OpçõesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(311, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SairToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.SairToolStripMenuItem.Image = CType(resources.GetObject("SairToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SairToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(69, 28)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'OpçõesToolStripMenuItem
        '
        Me.OpçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoBuscarFicheiro1, Me.AjudaModeloDaPlanílhaToolStripMenuItem, Me.GravarOsDadosToolStripMenuItem})
        Me.OpçõesToolStripMenuItem.Image = CType(resources.GetObject("OpçõesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpçõesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpçõesToolStripMenuItem.Name = "OpçõesToolStripMenuItem"
        Me.OpçõesToolStripMenuItem.Size = New System.Drawing.Size(94, 28)
        Me.OpçõesToolStripMenuItem.Text = "Opções"
        '
        'botaoBuscarFicheiro1
        '
        Me.botaoBuscarFicheiro1.Image = CType(resources.GetObject("botaoBuscarFicheiro1.Image"), System.Drawing.Image)
        Me.botaoBuscarFicheiro1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoBuscarFicheiro1.Name = "botaoBuscarFicheiro1"
        Me.botaoBuscarFicheiro1.Size = New System.Drawing.Size(261, 30)
        Me.botaoBuscarFicheiro1.Text = "Buscar ficheiro do Excel"
        '
        'AjudaModeloDaPlanílhaToolStripMenuItem
        '
        Me.AjudaModeloDaPlanílhaToolStripMenuItem.Image = CType(resources.GetObject("AjudaModeloDaPlanílhaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AjudaModeloDaPlanílhaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AjudaModeloDaPlanílhaToolStripMenuItem.Name = "AjudaModeloDaPlanílhaToolStripMenuItem"
        Me.AjudaModeloDaPlanílhaToolStripMenuItem.Size = New System.Drawing.Size(261, 30)
        Me.AjudaModeloDaPlanílhaToolStripMenuItem.Text = "Ajuda - Modelo da planílha"
        '
        'GravarOsDadosToolStripMenuItem
        '
        Me.GravarOsDadosToolStripMenuItem.Image = CType(resources.GetObject("GravarOsDadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GravarOsDadosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GravarOsDadosToolStripMenuItem.Name = "GravarOsDadosToolStripMenuItem"
        Me.GravarOsDadosToolStripMenuItem.Size = New System.Drawing.Size(261, 30)
        Me.GravarOsDadosToolStripMenuItem.Text = "Gravar os dados"
        '
        'Imagensadrao
        '
        Me.Imagensadrao.ImageStream = CType(resources.GetObject("Imagensadrao.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagensadrao.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagensadrao.Images.SetKeyName(0, "RecarregarA32.png")
        Me.Imagensadrao.Images.SetKeyName(1, "BomVerdeA32.png")
        '
        'Column1
        '
        Me.Column1.HeaderText = "NomeExiste"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 99
        '
        'Column2
        '
        Me.Column2.HeaderText = "BarCodeExiste"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 115
        '
        'Column3
        '
        Me.Column3.HeaderText = "Ivaexiste"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 84
        '
        'textoNumeroColunas
        '
        Me.textoNumeroColunas.Name = "textoNumeroColunas"
        Me.textoNumeroColunas.Size = New System.Drawing.Size(35, 17)
        Me.textoNumeroColunas.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel2.Text = "Colunas: "
        '
        'rodapeTotalItensDuplicados
        '
        Me.rodapeTotalItensDuplicados.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rodapeTotalItensDuplicados.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalItensDuplicados.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalItensDuplicados.Location = New System.Drawing.Point(250, 103)
        Me.rodapeTotalItensDuplicados.Name = "rodapeTotalItensDuplicados"
        Me.rodapeTotalItensDuplicados.Size = New System.Drawing.Size(53, 23)
        Me.rodapeTotalItensDuplicados.TabIndex = 411
        Me.rodapeTotalItensDuplicados.Text = "---"
        Me.rodapeTotalItensDuplicados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(7, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(235, 23)
        Me.Label9.TabIndex = 410
        Me.Label9.Text = "Total Itens duplicadod no sistema:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmProdutosImportacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1063, 738)
        Me.ControlBox = False
        Me.Controls.Add(Me.painelGeral)
        Me.Name = "FrmProdutosImportacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.painelGeral.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.painelCentro.ResumeLayout(False)
        Me.painelCentro.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.painelEsquerda.ResumeLayout(False)
        Me.painelDireitaCentro.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.Tocador1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.painelDireitaBaixo.ResumeLayout(False)
        Me.painelDireitaBaixo.PerformLayout()
        Me.painelDireitaTopo.ResumeLayout(False)
        Me.painelTopo.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents painelGeral As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents painelCentro As System.Windows.Forms.Panel
    Friend WithEvents painelEsquerda As System.Windows.Forms.Panel
    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents textoValidaModeloDaTabela As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents botaoSair As System.Windows.Forms.Button
    Friend WithEvents botaoMudar As System.Windows.Forms.Button
    Friend WithEvents legendataXaDoIva As System.Windows.Forms.Label
    Friend WithEvents legendaMotivoDeIsencao As System.Windows.Forms.Label
    Friend WithEvents comboMotivoIsencao As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents comboImposto As System.Windows.Forms.ComboBox
    Friend WithEvents painelDireitaCentro As System.Windows.Forms.Panel
    Friend WithEvents painelDireitaBaixo As System.Windows.Forms.Panel
    Friend WithEvents painelDireitaTopo As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents botaoExcluir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoExcluirDuplicado As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Imagensadrao As System.Windows.Forms.ImageList
    Friend WithEvents rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValeIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel34 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeDoImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaminhoDoExcel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoImpostoSige As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel27 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoImpostoAGT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel26 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCidgoMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaProdutoNomeVermelho As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rodapeTotalCodigoDuplicados As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rodapeotalNomesDuplicados As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rodapeTotalEncontrados As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoBuscarFicheiro1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selectorAjustarTabela As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rodapeDuplicadosNaPlanilha As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalPronto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeLegendaDisponivel As System.Windows.Forms.Label
    Friend WithEvents legendaProdutoNomeAzul As System.Windows.Forms.Label
    Friend WithEvents legendaProdutoCodigoVermelho As System.Windows.Forms.Label
    Friend WithEvents selectorrInformaDuplicacao As System.Windows.Forms.CheckBox
    Friend WithEvents rodapeIvaIncorrecto As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjudaModeloDaPlanílhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GravarOsDadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Tocador1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoNumeroColunas As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalItensDuplicados As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
