<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuRetencao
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenuRetencao))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.ContentorCentralTABELA = New System.Windows.Forms.Panel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemNovo = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorCentralCONTEUDO = New System.Windows.Forms.Panel()
        Me.textoTaxa = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaDesignacaoObrigacao = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.contentorRodape = New System.Windows.Forms.Panel()
        Me.contentorTOPO = New System.Windows.Forms.Panel()
        Me.contentorPesquisa = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.textoPesquisa = New System.Windows.Forms.TextBox()
        Me.botaoPesquisa = New System.Windows.Forms.PictureBox()
        Me.contentorAjustePesquisa2 = New System.Windows.Forms.Panel()
        Me.contentorAjustePesquisa1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.ContentorCentralTABELA.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.contentorCentralCONTEUDO.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.contentorTOPO.SuspendLayout()
        Me.contentorPesquisa.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.botaoPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.contentorCentral)
        Me.Panel1.Controls.Add(Me.contentorRodape)
        Me.Panel1.Controls.Add(Me.contentorTOPO)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(647, 466)
        Me.Panel1.TabIndex = 0
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.ContentorCentralTABELA)
        Me.contentorCentral.Controls.Add(Me.contentorCentralCONTEUDO)
        Me.contentorCentral.Controls.Add(Me.rodape)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 44)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(647, 384)
        Me.contentorCentral.TabIndex = 3
        '
        'ContentorCentralTABELA
        '
        Me.ContentorCentralTABELA.Controls.Add(Me.Tabela)
        Me.ContentorCentralTABELA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorCentralTABELA.Location = New System.Drawing.Point(0, 148)
        Me.ContentorCentralTABELA.Name = "ContentorCentralTABELA"
        Me.ContentorCentralTABELA.Size = New System.Drawing.Size(647, 236)
        Me.ContentorCentralTABELA.TabIndex = 4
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Tabela.ColumnHeadersHeight = 30
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column1, Me.Column4, Me.Column9, Me.Column7, Me.Column3})
        Me.Tabela.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela.DoubleBuffered = True
        Me.Tabela.EnableHeadersVisualStyles = False
        Me.Tabela.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.ReadOnly = True
        Me.Tabela.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Tabela.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Tabela.RowTemplate.Height = 32
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(647, 236)
        Me.Tabela.TabIndex = 1
        '
        'Column2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "Nº"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 50
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column4
        '
        Me.Column4.FillWeight = 98.47716!
        Me.Column4.HeaderText = "DESIGNAÇÃO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 400
        '
        'Column9
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column9.HeaderText = "TAXA"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 80
        '
        'Column7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column7.HeaderText = "ESTADO"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "ActivoEN"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemNovo})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(193, 28)
        '
        'itemNovo
        '
        Me.itemNovo.Name = "itemNovo"
        Me.itemNovo.Size = New System.Drawing.Size(192, 24)
        Me.itemNovo.Text = "Adicionar novo"
        '
        'contentorCentralCONTEUDO
        '
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoTaxa)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label4)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.legendaDesignacaoObrigacao)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Panel2)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoDesignacao)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label1)
        Me.contentorCentralCONTEUDO.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorCentralCONTEUDO.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralCONTEUDO.Name = "contentorCentralCONTEUDO"
        Me.contentorCentralCONTEUDO.Size = New System.Drawing.Size(647, 148)
        Me.contentorCentralCONTEUDO.TabIndex = 3
        Me.contentorCentralCONTEUDO.Visible = False
        '
        'textoTaxa
        '
        Me.textoTaxa.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxa.Location = New System.Drawing.Point(509, 98)
        Me.textoTaxa.Name = "textoTaxa"
        Me.textoTaxa.Size = New System.Drawing.Size(121, 30)
        Me.textoTaxa.TabIndex = 278
        Me.textoTaxa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(509, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 33)
        Me.Label4.TabIndex = 277
        Me.Label4.Text = "Taxa (%):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaDesignacaoObrigacao
        '
        Me.legendaDesignacaoObrigacao.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDesignacaoObrigacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.legendaDesignacaoObrigacao.Location = New System.Drawing.Point(438, 97)
        Me.legendaDesignacaoObrigacao.Name = "legendaDesignacaoObrigacao"
        Me.legendaDesignacaoObrigacao.Size = New System.Drawing.Size(43, 30)
        Me.legendaDesignacaoObrigacao.TabIndex = 270
        Me.legendaDesignacaoObrigacao.Text = "*"
        Me.legendaDesignacaoObrigacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaDesignacaoObrigacao.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.botaoCancelar)
        Me.Panel2.Controls.Add(Me.botaoGravar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(647, 50)
        Me.Panel2.TabIndex = 47
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelar.Image = CType(resources.GetObject("botaoCancelar.Image"), System.Drawing.Image)
        Me.botaoCancelar.Location = New System.Drawing.Point(112, 4)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(110, 40)
        Me.botaoCancelar.TabIndex = 44
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar.UseVisualStyleBackColor = True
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
        Me.botaoGravar.Location = New System.Drawing.Point(5, 4)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(99, 40)
        Me.botaoGravar.TabIndex = 43
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(3, 98)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(429, 30)
        Me.textoDesignacao.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(428, 33)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Designação:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFuncao, Me.ToolStripStatusLabel3, Me.rodapeStringDeConexao})
        Me.rodape.Location = New System.Drawing.Point(0, 338)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(775, 22)
        Me.rodape.TabIndex = 2
        Me.rodape.Text = "StatusStrip1"
        Me.rodape.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel1.Text = "Id: "
        '
        'rodapeCodigoFuncao
        '
        Me.rodapeCodigoFuncao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncao.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoFuncao.Name = "rodapeCodigoFuncao"
        Me.rodapeCodigoFuncao.Size = New System.Drawing.Size(37, 17)
        Me.rodapeCodigoFuncao.Text = "Novo"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(105, 17)
        Me.ToolStripStatusLabel3.Text = "StringDeConexao: "
        '
        'rodapeStringDeConexao
        '
        Me.rodapeStringDeConexao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeStringDeConexao.ForeColor = System.Drawing.Color.Red
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeStringDeConexao.Text = "Vazio"
        '
        'contentorRodape
        '
        Me.contentorRodape.BackColor = System.Drawing.Color.White
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 428)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(647, 38)
        Me.contentorRodape.TabIndex = 2
        Me.contentorRodape.Visible = False
        '
        'contentorTOPO
        '
        Me.contentorTOPO.BackColor = System.Drawing.Color.WhiteSmoke
        Me.contentorTOPO.Controls.Add(Me.contentorPesquisa)
        Me.contentorTOPO.Controls.Add(Me.Button1)
        Me.contentorTOPO.Controls.Add(Me.botaoEditar)
        Me.contentorTOPO.Controls.Add(Me.botaoNovo)
        Me.contentorTOPO.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTOPO.Location = New System.Drawing.Point(0, 0)
        Me.contentorTOPO.Name = "contentorTOPO"
        Me.contentorTOPO.Size = New System.Drawing.Size(647, 44)
        Me.contentorTOPO.TabIndex = 1
        '
        'contentorPesquisa
        '
        Me.contentorPesquisa.BackColor = System.Drawing.Color.Transparent
        Me.contentorPesquisa.Controls.Add(Me.Panel5)
        Me.contentorPesquisa.Controls.Add(Me.contentorAjustePesquisa2)
        Me.contentorPesquisa.Controls.Add(Me.contentorAjustePesquisa1)
        Me.contentorPesquisa.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorPesquisa.Location = New System.Drawing.Point(440, 0)
        Me.contentorPesquisa.Name = "contentorPesquisa"
        Me.contentorPesquisa.Size = New System.Drawing.Size(207, 44)
        Me.contentorPesquisa.TabIndex = 51
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.textoPesquisa)
        Me.Panel5.Controls.Add(Me.botaoPesquisa)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(207, 28)
        Me.Panel5.TabIndex = 54
        '
        'textoPesquisa
        '
        Me.textoPesquisa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoPesquisa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisa.Location = New System.Drawing.Point(0, 0)
        Me.textoPesquisa.Name = "textoPesquisa"
        Me.textoPesquisa.Size = New System.Drawing.Size(175, 27)
        Me.textoPesquisa.TabIndex = 49
        '
        'botaoPesquisa
        '
        Me.botaoPesquisa.Dock = System.Windows.Forms.DockStyle.Right
        Me.botaoPesquisa.Image = CType(resources.GetObject("botaoPesquisa.Image"), System.Drawing.Image)
        Me.botaoPesquisa.Location = New System.Drawing.Point(175, 0)
        Me.botaoPesquisa.Name = "botaoPesquisa"
        Me.botaoPesquisa.Size = New System.Drawing.Size(32, 28)
        Me.botaoPesquisa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoPesquisa.TabIndex = 50
        Me.botaoPesquisa.TabStop = False
        '
        'contentorAjustePesquisa2
        '
        Me.contentorAjustePesquisa2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.contentorAjustePesquisa2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorAjustePesquisa2.Location = New System.Drawing.Point(0, 36)
        Me.contentorAjustePesquisa2.Name = "contentorAjustePesquisa2"
        Me.contentorAjustePesquisa2.Size = New System.Drawing.Size(207, 8)
        Me.contentorAjustePesquisa2.TabIndex = 53
        '
        'contentorAjustePesquisa1
        '
        Me.contentorAjustePesquisa1.BackColor = System.Drawing.Color.Yellow
        Me.contentorAjustePesquisa1.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorAjustePesquisa1.Location = New System.Drawing.Point(0, 0)
        Me.contentorAjustePesquisa1.Name = "contentorAjustePesquisa1"
        Me.contentorAjustePesquisa1.Size = New System.Drawing.Size(207, 8)
        Me.contentorAjustePesquisa1.TabIndex = 52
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
        Me.Button1.Location = New System.Drawing.Point(200, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 32)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Excluir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.botaoEditar.Location = New System.Drawing.Point(100, 6)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(90, 32)
        Me.botaoEditar.TabIndex = 46
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoNovo
        '
        Me.botaoNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoNovo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoNovo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoNovo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoNovo.Image = CType(resources.GetObject("botaoNovo.Image"), System.Drawing.Image)
        Me.botaoNovo.Location = New System.Drawing.Point(5, 6)
        Me.botaoNovo.Name = "botaoNovo"
        Me.botaoNovo.Size = New System.Drawing.Size(85, 32)
        Me.botaoNovo.TabIndex = 45
        Me.botaoNovo.Text = "Novo"
        Me.botaoNovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoNovo.UseVisualStyleBackColor = True
        '
        'FrmMenuRetencao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 466)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMenuRetencao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Tipos de Retenção na Fonte"
        Me.Panel1.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentral.PerformLayout()
        Me.ContentorCentralTABELA.ResumeLayout(False)
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.contentorCentralCONTEUDO.ResumeLayout(False)
        Me.contentorCentralCONTEUDO.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.contentorTOPO.ResumeLayout(False)
        Me.contentorPesquisa.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.botaoPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents contentorCentral As System.Windows.Forms.Panel
    Friend WithEvents contentorRodape As System.Windows.Forms.Panel
    Friend WithEvents contentorTOPO As System.Windows.Forms.Panel
    Friend WithEvents Tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContentorCentralTABELA As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralCONTEUDO As System.Windows.Forms.Panel
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemNovo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoNovo As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents botaoPesquisa As System.Windows.Forms.PictureBox
    Friend WithEvents textoPesquisa As System.Windows.Forms.TextBox
    Friend WithEvents contentorPesquisa As System.Windows.Forms.Panel
    Friend WithEvents contentorAjustePesquisa2 As System.Windows.Forms.Panel
    Friend WithEvents contentorAjustePesquisa1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents legendaDesignacaoObrigacao As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoTaxa As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
