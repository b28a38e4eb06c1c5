<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImpostosSujeitos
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImpostosSujeitos))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.contentorPrincipal = New System.Windows.Forms.Panel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.contentorTopoMovel = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.selectorActivado = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoTaxaOuMontante = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.comboTipo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoDesignacao = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.legendaTaxaOuMontante = New System.Windows.Forms.Label()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoSair = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.rodapeEstatico = New System.Windows.Forms.Label()
        Me.rodapeIdImposto = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemEditar = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemExcluir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.botaoAjuda = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.contentorPrincipal.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorTopoMovel.SuspendLayout()
        Me.contentorTopo.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.contentorPrincipal)
        Me.Panel1.Controls.Add(Me.contentorTopoMovel)
        Me.Panel1.Controls.Add(Me.contentorTopo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(625, 410)
        Me.Panel1.TabIndex = 0
        '
        'contentorPrincipal
        '
        Me.contentorPrincipal.Controls.Add(Me.Tabela)
        Me.contentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorPrincipal.Location = New System.Drawing.Point(0, 176)
        Me.contentorPrincipal.Name = "contentorPrincipal"
        Me.contentorPrincipal.Size = New System.Drawing.Size(625, 234)
        Me.contentorPrincipal.TabIndex = 2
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
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column11, Me.Column1, Me.Column2, Me.Column4, Me.Column3})
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela.DoubleBuffered = True
        Me.Tabela.EnableHeadersVisualStyles = False
        Me.Tabela.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.ReadOnly = True
        Me.Tabela.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Tabela.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Tabela.RowTemplate.Height = 30
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(625, 234)
        Me.Tabela.TabIndex = 112
        '
        'contentorTopoMovel
        '
        Me.contentorTopoMovel.BackColor = System.Drawing.Color.White
        Me.contentorTopoMovel.Controls.Add(Me.Label2)
        Me.contentorTopoMovel.Controls.Add(Me.selectorActivado)
        Me.contentorTopoMovel.Controls.Add(Me.Label1)
        Me.contentorTopoMovel.Controls.Add(Me.textoTaxaOuMontante)
        Me.contentorTopoMovel.Controls.Add(Me.comboTipo)
        Me.contentorTopoMovel.Controls.Add(Me.Label4)
        Me.contentorTopoMovel.Controls.Add(Me.textoDesignacao)
        Me.contentorTopoMovel.Controls.Add(Me.legendaTaxaOuMontante)
        Me.contentorTopoMovel.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopoMovel.Location = New System.Drawing.Point(0, 42)
        Me.contentorTopoMovel.Name = "contentorTopoMovel"
        Me.contentorTopoMovel.Size = New System.Drawing.Size(625, 134)
        Me.contentorTopoMovel.TabIndex = 1
        Me.contentorTopoMovel.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(538, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 134)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "Os imposto que estão inactivos serão ignorados pelo Sistema"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'selectorActivado
        '
        Me.selectorActivado.AutoSize = True
        Me.selectorActivado.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorActivado.Location = New System.Drawing.Point(436, 88)
        Me.selectorActivado.Name = "selectorActivado"
        Me.selectorActivado.Size = New System.Drawing.Size(77, 24)
        Me.selectorActivado.TabIndex = 230
        Me.selectorActivado.Text = "Activo"
        Me.selectorActivado.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 25)
        Me.Label1.TabIndex = 225
        Me.Label1.Text = "Critério:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTaxaOuMontante
        '
        Me.textoTaxaOuMontante.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTaxaOuMontante.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxaOuMontante.ForeColor = System.Drawing.Color.Black
        Me.textoTaxaOuMontante.HintForeColor = System.Drawing.Color.Empty
        Me.textoTaxaOuMontante.HintText = ""
        Me.textoTaxaOuMontante.isPassword = False
        Me.textoTaxaOuMontante.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTaxaOuMontante.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTaxaOuMontante.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTaxaOuMontante.LineThickness = 1
        Me.textoTaxaOuMontante.Location = New System.Drawing.Point(186, 83)
        Me.textoTaxaOuMontante.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTaxaOuMontante.Name = "textoTaxaOuMontante"
        Me.textoTaxaOuMontante.Size = New System.Drawing.Size(200, 29)
        Me.textoTaxaOuMontante.TabIndex = 224
        Me.textoTaxaOuMontante.Text = "0"
        Me.textoTaxaOuMontante.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'comboTipo
        '
        Me.comboTipo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipo.FormattingEnabled = True
        Me.comboTipo.Items.AddRange(New Object() {"Taxa", "Montante"})
        Me.comboTipo.Location = New System.Drawing.Point(186, 46)
        Me.comboTipo.Name = "comboTipo"
        Me.comboTipo.Size = New System.Drawing.Size(284, 25)
        Me.comboTipo.TabIndex = 222
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 27)
        Me.Label4.TabIndex = 217
        Me.Label4.Text = "Designação:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.ForeColor = System.Drawing.Color.Black
        Me.textoDesignacao.HintForeColor = System.Drawing.Color.Empty
        Me.textoDesignacao.HintText = ""
        Me.textoDesignacao.isPassword = False
        Me.textoDesignacao.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoDesignacao.LineIdleColor = System.Drawing.Color.Gray
        Me.textoDesignacao.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoDesignacao.LineThickness = 1
        Me.textoDesignacao.Location = New System.Drawing.Point(186, 7)
        Me.textoDesignacao.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(284, 29)
        Me.textoDesignacao.TabIndex = 216
        Me.textoDesignacao.Text = "0"
        Me.textoDesignacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'legendaTaxaOuMontante
        '
        Me.legendaTaxaOuMontante.BackColor = System.Drawing.Color.White
        Me.legendaTaxaOuMontante.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTaxaOuMontante.Location = New System.Drawing.Point(12, 83)
        Me.legendaTaxaOuMontante.Name = "legendaTaxaOuMontante"
        Me.legendaTaxaOuMontante.Size = New System.Drawing.Size(167, 29)
        Me.legendaTaxaOuMontante.TabIndex = 212
        Me.legendaTaxaOuMontante.Text = "Taxa:"
        Me.legendaTaxaOuMontante.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorTopo
        '
        Me.contentorTopo.Controls.Add(Me.botaoAjuda)
        Me.contentorTopo.Controls.Add(Me.botaoEditar)
        Me.contentorTopo.Controls.Add(Me.botaoSair)
        Me.contentorTopo.Controls.Add(Me.botaoAdicionar)
        Me.contentorTopo.Controls.Add(Me.rodapeEstatico)
        Me.contentorTopo.Controls.Add(Me.rodapeIdImposto)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(625, 42)
        Me.contentorTopo.TabIndex = 0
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
        Me.botaoEditar.Location = New System.Drawing.Point(103, 4)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(88, 33)
        Me.botaoEditar.TabIndex = 224
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoSair
        '
        Me.botaoSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSair.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSair.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.Location = New System.Drawing.Point(202, 4)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(76, 33)
        Me.botaoSair.TabIndex = 42
        Me.botaoSair.Text = "Sair"
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSair.UseVisualStyleBackColor = True
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdicionar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAdicionar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAdicionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAdicionar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAdicionar.Image = CType(resources.GetObject("botaoAdicionar.Image"), System.Drawing.Image)
        Me.botaoAdicionar.Location = New System.Drawing.Point(9, 4)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(88, 33)
        Me.botaoAdicionar.TabIndex = 41
        Me.botaoAdicionar.Text = "Gravar"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'rodapeEstatico
        '
        Me.rodapeEstatico.AutoSize = True
        Me.rodapeEstatico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstatico.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEstatico.Location = New System.Drawing.Point(480, 14)
        Me.rodapeEstatico.Name = "rodapeEstatico"
        Me.rodapeEstatico.Size = New System.Drawing.Size(64, 13)
        Me.rodapeEstatico.TabIndex = 223
        Me.rodapeEstatico.Text = "É estático"
        '
        'rodapeIdImposto
        '
        Me.rodapeIdImposto.AutoSize = True
        Me.rodapeIdImposto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeIdImposto.Location = New System.Drawing.Point(424, 14)
        Me.rodapeIdImposto.Name = "rodapeIdImposto"
        Me.rodapeIdImposto.Size = New System.Drawing.Size(37, 13)
        Me.rodapeIdImposto.TabIndex = 220
        Me.rodapeIdImposto.Text = "Novo"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "EditarB24.png")
        Me.ImageList1.Images.SetKeyName(1, "ExcluirC24.png")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemEditar, Me.itemExcluir})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(136, 56)
        '
        'itemEditar
        '
        Me.itemEditar.Name = "itemEditar"
        Me.itemEditar.Size = New System.Drawing.Size(135, 26)
        Me.itemEditar.Text = "Editar"
        '
        'itemExcluir
        '
        Me.itemExcluir.Enabled = False
        Me.itemExcluir.Name = "itemExcluir"
        Me.itemExcluir.Size = New System.Drawing.Size(135, 26)
        Me.itemExcluir.Text = "Excluir"
        '
        'Column9
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 50
        '
        'Column10
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column10.HeaderText = "ID"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        Me.Column10.Width = 60
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 280
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "TAXA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 70
        '
        'Column2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column2.HeaderText = "MONTANTE"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 120
        '
        'Column4
        '
        Me.Column4.HeaderText = "ESTADO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "CodigoCategoria"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'botaoAjuda
        '
        Me.botaoAjuda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAjuda.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAjuda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAjuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAjuda.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAjuda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAjuda.Image = CType(resources.GetObject("botaoAjuda.Image"), System.Drawing.Image)
        Me.botaoAjuda.Location = New System.Drawing.Point(287, 4)
        Me.botaoAjuda.Name = "botaoAjuda"
        Me.botaoAjuda.Size = New System.Drawing.Size(87, 33)
        Me.botaoAjuda.TabIndex = 225
        Me.botaoAjuda.Text = "Ajuda"
        Me.botaoAjuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAjuda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAjuda.UseVisualStyleBackColor = True
        '
        'FrmImpostosSujeitos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmImpostosSujeitos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Controlo de impostos"
        Me.Panel1.ResumeLayout(False)
        Me.contentorPrincipal.ResumeLayout(False)
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorTopoMovel.ResumeLayout(False)
        Me.contentorTopoMovel.PerformLayout()
        Me.contentorTopo.ResumeLayout(False)
        Me.contentorTopo.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents contentorTopoMovel As System.Windows.Forms.Panel
    Friend WithEvents contentorTopo As System.Windows.Forms.Panel
    Friend WithEvents contentorPrincipal As System.Windows.Forms.Panel
    Friend WithEvents botaoSair As System.Windows.Forms.Button
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents Tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents legendaTaxaOuMontante As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemEditar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemExcluir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodapeIdImposto As System.Windows.Forms.Label
    Friend WithEvents rodapeEstatico As System.Windows.Forms.Label
    Friend WithEvents comboTipo As System.Windows.Forms.ComboBox
    Friend WithEvents textoTaxaOuMontante As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents selectorActivado As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents botaoAjuda As System.Windows.Forms.Button
End Class
