<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F17MenuServicoDoQuarto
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F17MenuServicoDoQuarto))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.ContentorCentralTABELA = New System.Windows.Forms.Panel()
        Me.Tabela2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemNovo = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarEsteBancoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirEsteBancoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecarregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.VerTabelaDePreçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorCentralCONTEUDO = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoTempoEmHoras = New System.Windows.Forms.NumericUpDown()
        Me.textoPreco = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.legendaValidacao = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoServicoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.contentorRodape = New System.Windows.Forms.Panel()
        Me.contentorTOPO = New System.Windows.Forms.Panel()
        Me.contentorPesquisa = New System.Windows.Forms.Panel()
        Me.legendaNomeDacategoria = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.ContentorCentralTABELA.SuspendLayout()
        CType(Me.Tabela2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.contentorCentralCONTEUDO.SuspendLayout()
        CType(Me.textoTempoEmHoras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.contentorTOPO.SuspendLayout()
        Me.contentorPesquisa.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.contentorCentral)
        Me.Panel1.Controls.Add(Me.contentorRodape)
        Me.Panel1.Controls.Add(Me.contentorTOPO)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(824, 648)
        Me.Panel1.TabIndex = 0
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.ContentorCentralTABELA)
        Me.contentorCentral.Controls.Add(Me.contentorCentralCONTEUDO)
        Me.contentorCentral.Controls.Add(Me.rodape)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 43)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(824, 573)
        Me.contentorCentral.TabIndex = 3
        '
        'ContentorCentralTABELA
        '
        Me.ContentorCentralTABELA.Controls.Add(Me.Tabela2)
        Me.ContentorCentralTABELA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorCentralTABELA.Location = New System.Drawing.Point(0, 116)
        Me.ContentorCentralTABELA.Name = "ContentorCentralTABELA"
        Me.ContentorCentralTABELA.Size = New System.Drawing.Size(824, 435)
        Me.ContentorCentralTABELA.TabIndex = 4
        '
        'Tabela2
        '
        Me.Tabela2.AllowUserToAddRows = False
        Me.Tabela2.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Tabela2.BackgroundColor = System.Drawing.Color.White
        Me.Tabela2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Tabela2.ColumnHeadersHeight = 30
        Me.Tabela2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column8, Me.Column9, Me.Column10, Me.Column3})
        Me.Tabela2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tabela2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela2.DoubleBuffered = True
        Me.Tabela2.EnableHeadersVisualStyles = False
        Me.Tabela2.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela2.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela2.Location = New System.Drawing.Point(0, 0)
        Me.Tabela2.Name = "Tabela2"
        Me.Tabela2.ReadOnly = True
        Me.Tabela2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Tabela2.RowHeadersVisible = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela2.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.Tabela2.RowTemplate.Height = 30
        Me.Tabela2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela2.Size = New System.Drawing.Size(824, 435)
        Me.Tabela2.TabIndex = 7
        '
        'Column8
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column8.HeaderText = "Nº"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 50
        '
        'Column9
        '
        Me.Column9.HeaderText = "Id"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        Me.Column9.Width = 60
        '
        'Column10
        '
        Me.Column10.HeaderText = "DESIGNAÇÃO"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 500
        '
        'Column3
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column3.HeaderText = "PREÇO DE VENDA"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 250
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemNovo, Me.EditarEsteBancoToolStripMenuItem, Me.ExcluirEsteBancoToolStripMenuItem, Me.RecarregarToolStripMenuItem, Me.ToolStripSeparator1, Me.VerTabelaDePreçosToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(243, 160)
        '
        'itemNovo
        '
        Me.itemNovo.Image = CType(resources.GetObject("itemNovo.Image"), System.Drawing.Image)
        Me.itemNovo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemNovo.Name = "itemNovo"
        Me.itemNovo.Size = New System.Drawing.Size(242, 30)
        Me.itemNovo.Text = "Adicionar novo"
        '
        'EditarEsteBancoToolStripMenuItem
        '
        Me.EditarEsteBancoToolStripMenuItem.Image = CType(resources.GetObject("EditarEsteBancoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditarEsteBancoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EditarEsteBancoToolStripMenuItem.Name = "EditarEsteBancoToolStripMenuItem"
        Me.EditarEsteBancoToolStripMenuItem.Size = New System.Drawing.Size(242, 30)
        Me.EditarEsteBancoToolStripMenuItem.Text = "Editar este banco"
        '
        'ExcluirEsteBancoToolStripMenuItem
        '
        Me.ExcluirEsteBancoToolStripMenuItem.Image = CType(resources.GetObject("ExcluirEsteBancoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExcluirEsteBancoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExcluirEsteBancoToolStripMenuItem.Name = "ExcluirEsteBancoToolStripMenuItem"
        Me.ExcluirEsteBancoToolStripMenuItem.Size = New System.Drawing.Size(242, 30)
        Me.ExcluirEsteBancoToolStripMenuItem.Text = "Excluir este banco"
        '
        'RecarregarToolStripMenuItem
        '
        Me.RecarregarToolStripMenuItem.Image = CType(resources.GetObject("RecarregarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarToolStripMenuItem.Name = "RecarregarToolStripMenuItem"
        Me.RecarregarToolStripMenuItem.Size = New System.Drawing.Size(242, 30)
        Me.RecarregarToolStripMenuItem.Text = "Recarregar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(239, 6)
        '
        'VerTabelaDePreçosToolStripMenuItem
        '
        Me.VerTabelaDePreçosToolStripMenuItem.Image = CType(resources.GetObject("VerTabelaDePreçosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerTabelaDePreçosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerTabelaDePreçosToolStripMenuItem.Name = "VerTabelaDePreçosToolStripMenuItem"
        Me.VerTabelaDePreçosToolStripMenuItem.Size = New System.Drawing.Size(242, 30)
        Me.VerTabelaDePreçosToolStripMenuItem.Text = "Ver Tabela de Preços"
        '
        'contentorCentralCONTEUDO
        '
        Me.contentorCentralCONTEUDO.BackColor = System.Drawing.Color.White
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label4)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoTempoEmHoras)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoPreco)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label2)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoDesignacao)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label1)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Panel2)
        Me.contentorCentralCONTEUDO.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorCentralCONTEUDO.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralCONTEUDO.Name = "contentorCentralCONTEUDO"
        Me.contentorCentralCONTEUDO.Size = New System.Drawing.Size(824, 116)
        Me.contentorCentralCONTEUDO.TabIndex = 3
        Me.contentorCentralCONTEUDO.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(514, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 416
        Me.Label4.Text = "Nº de Horas:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTempoEmHoras
        '
        Me.textoTempoEmHoras.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoEmHoras.Location = New System.Drawing.Point(514, 70)
        Me.textoTempoEmHoras.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.textoTempoEmHoras.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.textoTempoEmHoras.Name = "textoTempoEmHoras"
        Me.textoTempoEmHoras.Size = New System.Drawing.Size(104, 31)
        Me.textoTempoEmHoras.TabIndex = 415
        Me.textoTempoEmHoras.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoTempoEmHoras.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'textoPreco
        '
        Me.textoPreco.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPreco.Location = New System.Drawing.Point(627, 70)
        Me.textoPreco.Name = "textoPreco"
        Me.textoPreco.Size = New System.Drawing.Size(159, 31)
        Me.textoPreco.TabIndex = 412
        Me.textoPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(627, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 23)
        Me.Label2.TabIndex = 411
        Me.Label2.Text = "Preço do Serviço:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(7, 70)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(499, 31)
        Me.textoDesignacao.TabIndex = 399
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(499, 23)
        Me.Label1.TabIndex = 393
        Me.Label1.Text = "Designação:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.botaoCancelar)
        Me.Panel2.Controls.Add(Me.botaoGravar)
        Me.Panel2.Controls.Add(Me.legendaValidacao)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(824, 41)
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
        Me.botaoCancelar.Location = New System.Drawing.Point(109, 6)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(109, 30)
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
        Me.botaoGravar.Location = New System.Drawing.Point(5, 6)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(98, 30)
        Me.botaoGravar.TabIndex = 43
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'legendaValidacao
        '
        Me.legendaValidacao.BackColor = System.Drawing.Color.White
        Me.legendaValidacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacao.ForeColor = System.Drawing.Color.Red
        Me.legendaValidacao.Location = New System.Drawing.Point(426, 6)
        Me.legendaValidacao.Name = "legendaValidacao"
        Me.legendaValidacao.Size = New System.Drawing.Size(378, 24)
        Me.legendaValidacao.TabIndex = 400
        Me.legendaValidacao.Text = "Validação"
        Me.legendaValidacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoServicoQuarto, Me.ToolStripStatusLabel2, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel3, Me.rodapeCodigoServico})
        Me.rodape.Location = New System.Drawing.Point(0, 551)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(824, 22)
        Me.rodape.TabIndex = 2
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel1.Text = "Serv. Quarto: "
        '
        'rodapeCodigoServicoQuarto
        '
        Me.rodapeCodigoServicoQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServicoQuarto.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoServicoQuarto.Name = "rodapeCodigoServicoQuarto"
        Me.rodapeCodigoServicoQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoServicoQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel2.Text = "Categoria: "
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoria.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoria.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel3.Text = "Serviço: "
        '
        'rodapeCodigoServico
        '
        Me.rodapeCodigoServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServico.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoServico.Name = "rodapeCodigoServico"
        Me.rodapeCodigoServico.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoServico.Text = "Vazio"
        '
        'contentorRodape
        '
        Me.contentorRodape.BackColor = System.Drawing.Color.White
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 616)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(824, 32)
        Me.contentorRodape.TabIndex = 2
        Me.contentorRodape.Visible = False
        '
        'contentorTOPO
        '
        Me.contentorTOPO.BackColor = System.Drawing.Color.White
        Me.contentorTOPO.Controls.Add(Me.contentorPesquisa)
        Me.contentorTOPO.Controls.Add(Me.Button1)
        Me.contentorTOPO.Controls.Add(Me.botaoEditar)
        Me.contentorTOPO.Controls.Add(Me.botaoNovo)
        Me.contentorTOPO.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTOPO.Location = New System.Drawing.Point(0, 0)
        Me.contentorTOPO.Name = "contentorTOPO"
        Me.contentorTOPO.Size = New System.Drawing.Size(824, 43)
        Me.contentorTOPO.TabIndex = 1
        '
        'contentorPesquisa
        '
        Me.contentorPesquisa.BackColor = System.Drawing.Color.Transparent
        Me.contentorPesquisa.Controls.Add(Me.legendaNomeDacategoria)
        Me.contentorPesquisa.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorPesquisa.Location = New System.Drawing.Point(356, 0)
        Me.contentorPesquisa.Name = "contentorPesquisa"
        Me.contentorPesquisa.Size = New System.Drawing.Size(468, 43)
        Me.contentorPesquisa.TabIndex = 51
        Me.contentorPesquisa.Visible = False
        '
        'legendaNomeDacategoria
        '
        Me.legendaNomeDacategoria.BackColor = System.Drawing.Color.White
        Me.legendaNomeDacategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaNomeDacategoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeDacategoria.ForeColor = System.Drawing.Color.Blue
        Me.legendaNomeDacategoria.Location = New System.Drawing.Point(0, 0)
        Me.legendaNomeDacategoria.Name = "legendaNomeDacategoria"
        Me.legendaNomeDacategoria.Size = New System.Drawing.Size(468, 43)
        Me.legendaNomeDacategoria.TabIndex = 401
        Me.legendaNomeDacategoria.Text = "Validação"
        Me.legendaNomeDacategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Button1.Location = New System.Drawing.Point(190, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 32)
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
        Me.botaoEditar.Location = New System.Drawing.Point(95, 6)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(89, 32)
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
        Me.botaoNovo.Size = New System.Drawing.Size(84, 32)
        Me.botaoNovo.TabIndex = 45
        Me.botaoNovo.Text = "Novo"
        Me.botaoNovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoNovo.UseVisualStyleBackColor = True
        '
        'F17MenuServicoDoQuarto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 648)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F17MenuServicoDoQuarto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de Serviços do Quarto"
        Me.Panel1.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentral.PerformLayout()
        Me.ContentorCentralTABELA.ResumeLayout(False)
        CType(Me.Tabela2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.contentorCentralCONTEUDO.ResumeLayout(False)
        Me.contentorCentralCONTEUDO.PerformLayout()
        CType(Me.textoTempoEmHoras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.contentorTOPO.ResumeLayout(False)
        Me.contentorPesquisa.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents contentorCentral As System.Windows.Forms.Panel
    Friend WithEvents contentorRodape As System.Windows.Forms.Panel
    Friend WithEvents contentorTOPO As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServicoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContentorCentralTABELA As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralCONTEUDO As System.Windows.Forms.Panel
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemNovo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoNovo As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents contentorPesquisa As System.Windows.Forms.Panel
    Friend WithEvents Tabela2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents EditarEsteBancoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirEsteBancoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaValidacao As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RecarregarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServico As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoPreco As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoTempoEmHoras As System.Windows.Forms.NumericUpDown
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents legendaNomeDacategoria As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VerTabelaDePreçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
