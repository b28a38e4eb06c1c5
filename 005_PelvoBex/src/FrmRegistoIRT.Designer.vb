<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistoIRT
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRegistoIRT))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.ContentorCentralTABELA = New System.Windows.Forms.Panel()
        Me.tabela2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemNovo = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecarregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorCentralCONTEUDO = New System.Windows.Forms.Panel()
        Me.textoExcesso = New System.Windows.Forms.TextBox()
        Me.textoTaxa = New System.Windows.Forms.TextBox()
        Me.textoParcelaFixa = New System.Windows.Forms.TextBox()
        Me.textoMaximo = New System.Windows.Forms.TextBox()
        Me.textoMinimo = New System.Windows.Forms.TextBox()
        Me.legendaValidacao = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.contentorRodape = New System.Windows.Forms.Panel()
        Me.contentorTOPO = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.ContentorCentralTABELA.SuspendLayout()
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.contentorCentralCONTEUDO.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.contentorTOPO.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(562, 472)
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
        Me.contentorCentral.Size = New System.Drawing.Size(562, 363)
        Me.contentorCentral.TabIndex = 3
        '
        'ContentorCentralTABELA
        '
        Me.ContentorCentralTABELA.Controls.Add(Me.tabela2)
        Me.ContentorCentralTABELA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorCentralTABELA.Location = New System.Drawing.Point(0, 105)
        Me.ContentorCentralTABELA.Name = "ContentorCentralTABELA"
        Me.ContentorCentralTABELA.Size = New System.Drawing.Size(562, 258)
        Me.ContentorCentralTABELA.TabIndex = 4
        '
        'tabela2
        '
        Me.tabela2.AllowUserToAddRows = False
        Me.tabela2.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabela2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.tabela2.BackgroundColor = System.Drawing.Color.White
        Me.tabela2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabela2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabela2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.tabela2.ColumnHeadersHeight = 22
        Me.tabela2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column7, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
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
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabela2.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.tabela2.RowTemplate.Height = 26
        Me.tabela2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela2.Size = New System.Drawing.Size(562, 258)
        Me.tabela2.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemNovo, Me.EditarToolStripMenuItem, Me.RecarregarToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(201, 94)
        '
        'itemNovo
        '
        Me.itemNovo.Image = CType(resources.GetObject("itemNovo.Image"), System.Drawing.Image)
        Me.itemNovo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemNovo.Name = "itemNovo"
        Me.itemNovo.Size = New System.Drawing.Size(200, 30)
        Me.itemNovo.Text = "Adicionar novo"
        '
        'EditarToolStripMenuItem
        '
        Me.EditarToolStripMenuItem.Image = CType(resources.GetObject("EditarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EditarToolStripMenuItem.Name = "EditarToolStripMenuItem"
        Me.EditarToolStripMenuItem.Size = New System.Drawing.Size(200, 30)
        Me.EditarToolStripMenuItem.Text = "Editar registo"
        '
        'RecarregarToolStripMenuItem
        '
        Me.RecarregarToolStripMenuItem.Image = CType(resources.GetObject("RecarregarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarToolStripMenuItem.Name = "RecarregarToolStripMenuItem"
        Me.RecarregarToolStripMenuItem.Size = New System.Drawing.Size(200, 30)
        Me.RecarregarToolStripMenuItem.Text = "Recarregar"
        '
        'contentorCentralCONTEUDO
        '
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoExcesso)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoTaxa)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoParcelaFixa)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoMaximo)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.textoMinimo)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label6)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label5)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label4)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label2)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Label1)
        Me.contentorCentralCONTEUDO.Controls.Add(Me.Panel2)
        Me.contentorCentralCONTEUDO.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorCentralCONTEUDO.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralCONTEUDO.Name = "contentorCentralCONTEUDO"
        Me.contentorCentralCONTEUDO.Size = New System.Drawing.Size(562, 105)
        Me.contentorCentralCONTEUDO.TabIndex = 3
        Me.contentorCentralCONTEUDO.Visible = False
        '
        'textoExcesso
        '
        Me.textoExcesso.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoExcesso.Location = New System.Drawing.Point(438, 75)
        Me.textoExcesso.Name = "textoExcesso"
        Me.textoExcesso.Size = New System.Drawing.Size(99, 23)
        Me.textoExcesso.TabIndex = 148
        Me.textoExcesso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoTaxa
        '
        Me.textoTaxa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxa.Location = New System.Drawing.Point(348, 75)
        Me.textoTaxa.Name = "textoTaxa"
        Me.textoTaxa.Size = New System.Drawing.Size(81, 23)
        Me.textoTaxa.TabIndex = 147
        Me.textoTaxa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoParcelaFixa
        '
        Me.textoParcelaFixa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoParcelaFixa.Location = New System.Drawing.Point(240, 75)
        Me.textoParcelaFixa.Name = "textoParcelaFixa"
        Me.textoParcelaFixa.Size = New System.Drawing.Size(98, 23)
        Me.textoParcelaFixa.TabIndex = 146
        Me.textoParcelaFixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoMaximo
        '
        Me.textoMaximo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMaximo.Location = New System.Drawing.Point(121, 75)
        Me.textoMaximo.Name = "textoMaximo"
        Me.textoMaximo.Size = New System.Drawing.Size(111, 23)
        Me.textoMaximo.TabIndex = 145
        Me.textoMaximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoMinimo
        '
        Me.textoMinimo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMinimo.Location = New System.Drawing.Point(5, 75)
        Me.textoMinimo.Name = "textoMinimo"
        Me.textoMinimo.Size = New System.Drawing.Size(109, 23)
        Me.textoMinimo.TabIndex = 144
        Me.textoMinimo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'legendaValidacao
        '
        Me.legendaValidacao.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidacao.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaValidacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacao.ForeColor = System.Drawing.Color.Red
        Me.legendaValidacao.Location = New System.Drawing.Point(236, 0)
        Me.legendaValidacao.Name = "legendaValidacao"
        Me.legendaValidacao.Size = New System.Drawing.Size(326, 42)
        Me.legendaValidacao.TabIndex = 136
        Me.legendaValidacao.Text = "Legenda validação"
        Me.legendaValidacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidacao.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(438, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 26)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Excesso:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(348, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 26)
        Me.Label5.TabIndex = 134
        Me.Label5.Text = "Taxa:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(240, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 26)
        Me.Label4.TabIndex = 133
        Me.Label4.Text = "Parcela fixa:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(121, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 26)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "Valor Máximo:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 26)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "Valor Mínimo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.botaoCancelar)
        Me.Panel2.Controls.Add(Me.botaoGravar)
        Me.Panel2.Controls.Add(Me.legendaValidacao)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(562, 42)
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
        Me.botaoCancelar.Location = New System.Drawing.Point(112, 6)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(110, 30)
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
        Me.botaoGravar.Size = New System.Drawing.Size(99, 30)
        Me.botaoGravar.TabIndex = 43
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFuncao})
        Me.rodape.Location = New System.Drawing.Point(0, 398)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(562, 22)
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
        'contentorRodape
        '
        Me.contentorRodape.BackColor = System.Drawing.Color.White
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 407)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(562, 65)
        Me.contentorRodape.TabIndex = 2
        Me.contentorRodape.Visible = False
        '
        'contentorTOPO
        '
        Me.contentorTOPO.BackColor = System.Drawing.Color.Transparent
        Me.contentorTOPO.Controls.Add(Me.Button1)
        Me.contentorTOPO.Controls.Add(Me.botaoEditar)
        Me.contentorTOPO.Controls.Add(Me.botaoNovo)
        Me.contentorTOPO.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTOPO.Location = New System.Drawing.Point(0, 0)
        Me.contentorTOPO.Name = "contentorTOPO"
        Me.contentorTOPO.Size = New System.Drawing.Size(562, 44)
        Me.contentorTOPO.TabIndex = 1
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
        'Column1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 50
        '
        'Column7
        '
        Me.Column7.HeaderText = "Codigo"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "VAL. MÍNIMO"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 110
        '
        'Column3
        '
        Me.Column3.HeaderText = "VAL. MÁXIMO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 120
        '
        'Column4
        '
        Me.Column4.HeaderText = "PARCELA FIXA"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column5.HeaderText = "TAXA"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 70
        '
        'Column6
        '
        Me.Column6.HeaderText = "EXCESSO"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 110
        '
        'FrmRegistoIRT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(562, 472)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRegistoIRT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Tabela de IRT"
        Me.Panel1.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentral.PerformLayout()
        Me.ContentorCentralTABELA.ResumeLayout(False)
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.contentorCentralCONTEUDO.ResumeLayout(False)
        Me.contentorCentralCONTEUDO.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.contentorTOPO.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents contentorCentral As System.Windows.Forms.Panel
    Friend WithEvents contentorRodape As System.Windows.Forms.Panel
    Friend WithEvents contentorTOPO As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncao As System.Windows.Forms.ToolStripStatusLabel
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
    Friend WithEvents EditarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecarregarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabela2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents legendaValidacao As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoExcesso As System.Windows.Forms.TextBox
    Friend WithEvents textoTaxa As System.Windows.Forms.TextBox
    Friend WithEvents textoParcelaFixa As System.Windows.Forms.TextBox
    Friend WithEvents textoMaximo As System.Windows.Forms.TextBox
    Friend WithEvents textoMinimo As System.Windows.Forms.TextBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
