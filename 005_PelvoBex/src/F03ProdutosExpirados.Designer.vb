<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F03ProdutosExpirados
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
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F03ProdutosExpirados))
    Me.panelRODAPE = New System.Windows.Forms.Panel()
    Me.legendaTotalExistente = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Panel3 = New System.Windows.Forms.Panel()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
    Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeExpira = New System.Windows.Forms.ToolStripStatusLabel()
    Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
    Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.RecarregarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.botaoRemover = New System.Windows.Forms.ToolStripMenuItem()
    Me.botaoDataExpiracao = New System.Windows.Forms.ToolStripMenuItem()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
    Me.panelRODAPE.SuspendLayout()
    Me.Panel3.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.StatusStrip1.SuspendLayout()
    CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ContextMenuStrip1.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'panelRODAPE
    '
    Me.panelRODAPE.BackColor = System.Drawing.Color.White
    Me.panelRODAPE.Controls.Add(Me.legendaTotalExistente)
    Me.panelRODAPE.Controls.Add(Me.Label1)
    Me.panelRODAPE.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.panelRODAPE.Location = New System.Drawing.Point(0, 394)
    Me.panelRODAPE.Name = "panelRODAPE"
    Me.panelRODAPE.Size = New System.Drawing.Size(775, 28)
    Me.panelRODAPE.TabIndex = 72
    '
    'legendaTotalExistente
    '
    Me.legendaTotalExistente.Dock = System.Windows.Forms.DockStyle.Right
    Me.legendaTotalExistente.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaTotalExistente.ForeColor = System.Drawing.Color.Green
    Me.legendaTotalExistente.Location = New System.Drawing.Point(639, 0)
    Me.legendaTotalExistente.Name = "legendaTotalExistente"
    Me.legendaTotalExistente.Size = New System.Drawing.Size(136, 28)
    Me.legendaTotalExistente.TabIndex = 1
    Me.legendaTotalExistente.Text = "Total: 0"
    Me.legendaTotalExistente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label1
    '
    Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
    Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.Red
    Me.Label1.Location = New System.Drawing.Point(0, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(763, 28)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Produtos desta categoria não expiram."
    '
    'Panel3
    '
    Me.Panel3.Controls.Add(Me.Panel2)
    Me.Panel3.Controls.Add(Me.Panel1)
    Me.Panel3.Controls.Add(Me.panelRODAPE)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel3.Location = New System.Drawing.Point(0, 0)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(775, 422)
    Me.Panel3.TabIndex = 73
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.StatusStrip1)
    Me.Panel2.Controls.Add(Me.Tabela)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel2.Location = New System.Drawing.Point(0, 38)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(775, 356)
    Me.Panel2.TabIndex = 74
    '
    'StatusStrip1
    '
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel3, Me.rodapeExpira})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 334)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(775, 22)
    Me.StatusStrip1.TabIndex = 112
    Me.StatusStrip1.Text = "StatusStrip1"
    '
    'ToolStripStatusLabel1
    '
    Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
    Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(56, 17)
    Me.ToolStripStatusLabel1.Text = "Produto: "
    '
    'rodapeCodigoProduto
    '
    Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
    Me.rodapeCodigoProduto.Size = New System.Drawing.Size(35, 17)
    Me.rodapeCodigoProduto.Text = "Vazio"
    '
    'ToolStripStatusLabel3
    '
    Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
    Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(44, 17)
    Me.ToolStripStatusLabel3.Text = "Expira: "
    '
    'rodapeExpira
    '
    Me.rodapeExpira.Name = "rodapeExpira"
    Me.rodapeExpira.Size = New System.Drawing.Size(35, 17)
    Me.rodapeExpira.Text = "Vazio"
    '
    'Tabela
    '
    Me.Tabela.AllowUserToAddRows = False
    Me.Tabela.AllowUserToDeleteRows = False
    DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.Tabela.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
    Me.Tabela.BackgroundColor = System.Drawing.Color.White
    Me.Tabela.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Tabela.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle9.BackColor = System.Drawing.Color.DeepSkyBlue
    DataGridViewCellStyle9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.Tabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
    Me.Tabela.ColumnHeadersHeight = 30
    Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column11, Me.Column1, Me.Column5, Me.Column2, Me.Column3, Me.Column4})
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
    Me.Tabela.RowHeadersVisible = False
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle1
    Me.Tabela.RowTemplate.Height = 30
    Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.Tabela.Size = New System.Drawing.Size(775, 356)
    Me.Tabela.TabIndex = 111
    '
    'Column9
    '
    DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    Me.Column9.DefaultCellStyle = DataGridViewCellStyle10
    Me.Column9.HeaderText = "Nº"
    Me.Column9.Name = "Column9"
    Me.Column9.ReadOnly = True
    Me.Column9.Width = 50
    '
    'Column10
    '
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    Me.Column10.DefaultCellStyle = DataGridViewCellStyle2
    Me.Column10.HeaderText = "Id"
    Me.Column10.Name = "Column10"
    Me.Column10.ReadOnly = True
    Me.Column10.Visible = False
    Me.Column10.Width = 60
    '
    'Column11
    '
    Me.Column11.HeaderText = "Nome do lote"
    Me.Column11.Name = "Column11"
    Me.Column11.ReadOnly = True
    Me.Column11.Width = 150
    '
    'Column1
    '
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
    Me.Column1.HeaderText = "Tempo Restantes"
    Me.Column1.Name = "Column1"
    Me.Column1.ReadOnly = True
    Me.Column1.Width = 140
    '
    'Column5
    '
    Me.Column5.HeaderText = "Data compra"
    Me.Column5.Name = "Column5"
    Me.Column5.ReadOnly = True
    '
    'Column2
    '
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    Me.Column2.DefaultCellStyle = DataGridViewCellStyle4
    Me.Column2.HeaderText = "D. Expiração"
    Me.Column2.Name = "Column2"
    Me.Column2.ReadOnly = True
    Me.Column2.Width = 130
    '
    'Column3
    '
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    Me.Column3.DefaultCellStyle = DataGridViewCellStyle5
    Me.Column3.HeaderText = "Quantidade"
    Me.Column3.Name = "Column3"
    Me.Column3.ReadOnly = True
    '
    'Column4
    '
    Me.Column4.HeaderText = "Estado"
    Me.Column4.Name = "Column4"
    Me.Column4.ReadOnly = True
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecarregarTabelaToolStripMenuItem, Me.botaoRemover, Me.botaoDataExpiracao})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(268, 116)
    '
    'RecarregarTabelaToolStripMenuItem
    '
    Me.RecarregarTabelaToolStripMenuItem.Image = CType(resources.GetObject("RecarregarTabelaToolStripMenuItem.Image"), System.Drawing.Image)
    Me.RecarregarTabelaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.RecarregarTabelaToolStripMenuItem.Name = "RecarregarTabelaToolStripMenuItem"
    Me.RecarregarTabelaToolStripMenuItem.Size = New System.Drawing.Size(267, 30)
    Me.RecarregarTabelaToolStripMenuItem.Text = "Recarregar tabela"
    '
    'botaoRemover
    '
    Me.botaoRemover.Image = CType(resources.GetObject("botaoRemover.Image"), System.Drawing.Image)
    Me.botaoRemover.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.botaoRemover.Name = "botaoRemover"
    Me.botaoRemover.Size = New System.Drawing.Size(267, 30)
    Me.botaoRemover.Text = "Remover Lote do Stock"
    '
    'botaoDataExpiracao
    '
    Me.botaoDataExpiracao.Image = CType(resources.GetObject("botaoDataExpiracao.Image"), System.Drawing.Image)
    Me.botaoDataExpiracao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
    Me.botaoDataExpiracao.Name = "botaoDataExpiracao"
    Me.botaoDataExpiracao.Size = New System.Drawing.Size(267, 30)
    Me.botaoDataExpiracao.Text = "Editar data de Expiração"
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.Label2)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel1.Location = New System.Drawing.Point(0, 0)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(775, 38)
    Me.Panel1.TabIndex = 73
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.White
    Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Label2.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.Red
    Me.Label2.Location = New System.Drawing.Point(0, 0)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(775, 38)
    Me.Label2.TabIndex = 74
    Me.Label2.Text = "Detalhes do produto vencido"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ImageList1
    '
    Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
    Me.ImageList1.Images.SetKeyName(0, "EditarB24.png")
    Me.ImageList1.Images.SetKeyName(1, "ExcluirC24.png")
    '
    'F03ProdutosExpirados
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(775, 422)
    Me.Controls.Add(Me.Panel3)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "F03ProdutosExpirados"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "DETALHE DE PRODUTOS VENCIDOS"
    Me.panelRODAPE.ResumeLayout(False)
    Me.Panel3.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents panelRODAPE As System.Windows.Forms.Panel
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
  Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
  Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
  Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeExpira As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents RecarregarTabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents botaoRemover As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents legendaTotalExistente As System.Windows.Forms.Label
  Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents botaoDataExpiracao As System.Windows.Forms.ToolStripMenuItem
End Class
