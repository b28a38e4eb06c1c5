<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F0014Categorias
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F0014Categorias))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoEditar = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoExcluir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.textoNome = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.legendaValidacao = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.textoPesquisa2 = New System.Windows.Forms.TextBox()
        Me.botaoSalavar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(571, 390)
        Me.Panel3.TabIndex = 96
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel9)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 52)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(571, 310)
        Me.Panel4.TabIndex = 114
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RODAPE)
        Me.Panel9.Controls.Add(Me.Tabela)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 74)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(571, 236)
        Me.Panel9.TabIndex = 1
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeCodigo})
        Me.RODAPE.Location = New System.Drawing.Point(0, 214)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.RODAPE.Size = New System.Drawing.Size(571, 22)
        Me.RODAPE.TabIndex = 113
        Me.RODAPE.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel2.Text = "Id: "
        '
        'rodapeCodigo
        '
        Me.rodapeCodigo.Name = "rodapeCodigo"
        Me.rodapeCodigo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigo.Text = "Vazio"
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
        Me.Tabela.ColumnHeadersHeight = 22
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column11, Me.Column1})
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
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Tabela.RowTemplate.Height = 30
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(571, 236)
        Me.Tabela.TabIndex = 112
        '
        'Column9
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 60
        '
        'Column10
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column10.HeaderText = "Id"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        Me.Column10.Width = 80
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 400
        '
        'Column1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.HeaderText = "Ligacoes"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAdd, Me.opcaoEditar, Me.opcaoExcluir})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 94)
        '
        'opcaoAdd
        '
        Me.opcaoAdd.Image = CType(resources.GetObject("opcaoAdd.Image"), System.Drawing.Image)
        Me.opcaoAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoAdd.Name = "opcaoAdd"
        Me.opcaoAdd.Size = New System.Drawing.Size(168, 30)
        Me.opcaoAdd.Text = "Add nova"
        '
        'opcaoEditar
        '
        Me.opcaoEditar.Image = CType(resources.GetObject("opcaoEditar.Image"), System.Drawing.Image)
        Me.opcaoEditar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoEditar.Name = "opcaoEditar"
        Me.opcaoEditar.Size = New System.Drawing.Size(168, 30)
        Me.opcaoEditar.Text = "Editar"
        '
        'opcaoExcluir
        '
        Me.opcaoExcluir.Image = CType(resources.GetObject("opcaoExcluir.Image"), System.Drawing.Image)
        Me.opcaoExcluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoExcluir.Name = "opcaoExcluir"
        Me.opcaoExcluir.Size = New System.Drawing.Size(168, 30)
        Me.opcaoExcluir.Text = "Excluir"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.textoNome)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(571, 74)
        Me.Panel8.TabIndex = 0
        Me.Panel8.Visible = False
        '
        'textoNome
        '
        Me.textoNome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textoNome.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNome.Location = New System.Drawing.Point(4, 34)
        Me.textoNome.Name = "textoNome"
        Me.textoNome.Size = New System.Drawing.Size(560, 31)
        Me.textoNome.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(561, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ESCREVA O NOME DA CATEGORIA:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.legendaValidacao)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 362)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(571, 28)
        Me.Panel2.TabIndex = 113
        Me.Panel2.Visible = False
        '
        'legendaValidacao
        '
        Me.legendaValidacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacao.ForeColor = System.Drawing.Color.Red
        Me.legendaValidacao.Location = New System.Drawing.Point(12, 3)
        Me.legendaValidacao.Name = "legendaValidacao"
        Me.legendaValidacao.Size = New System.Drawing.Size(206, 16)
        Me.legendaValidacao.TabIndex = 204
        Me.legendaValidacao.Text = "Validação"
        Me.legendaValidacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.textoPesquisa2)
        Me.Panel1.Controls.Add(Me.botaoSalavar)
        Me.Panel1.Controls.Add(Me.botaoExcluir)
        Me.Panel1.Controls.Add(Me.botaoEditar)
        Me.Panel1.Controls.Add(Me.botaoAdicionar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(571, 52)
        Me.Panel1.TabIndex = 97
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(530, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(37, 31)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 46
        Me.PictureBox2.TabStop = False
        '
        'textoPesquisa2
        '
        Me.textoPesquisa2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisa2.Location = New System.Drawing.Point(427, 12)
        Me.textoPesquisa2.Name = "textoPesquisa2"
        Me.textoPesquisa2.Size = New System.Drawing.Size(101, 31)
        Me.textoPesquisa2.TabIndex = 2
        '
        'botaoSalavar
        '
        Me.botaoSalavar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSalavar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSalavar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSalavar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSalavar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSalavar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoSalavar.Image = CType(resources.GetObject("botaoSalavar.Image"), System.Drawing.Image)
        Me.botaoSalavar.Location = New System.Drawing.Point(101, 3)
        Me.botaoSalavar.Name = "botaoSalavar"
        Me.botaoSalavar.Size = New System.Drawing.Size(105, 39)
        Me.botaoSalavar.TabIndex = 45
        Me.botaoSalavar.Text = "Gravar"
        Me.botaoSalavar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSalavar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSalavar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoExcluir.Enabled = False
        Me.botaoExcluir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoExcluir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoExcluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoExcluir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoExcluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoExcluir.Image = CType(resources.GetObject("botaoExcluir.Image"), System.Drawing.Image)
        Me.botaoExcluir.Location = New System.Drawing.Point(316, 3)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(102, 39)
        Me.botaoExcluir.TabIndex = 44
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'botaoEditar
        '
        Me.botaoEditar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEditar.Enabled = False
        Me.botaoEditar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoEditar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoEditar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEditar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoEditar.Image = CType(resources.GetObject("botaoEditar.Image"), System.Drawing.Image)
        Me.botaoEditar.Location = New System.Drawing.Point(212, 3)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(98, 39)
        Me.botaoEditar.TabIndex = 43
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoEditar.UseVisualStyleBackColor = True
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
        Me.botaoAdicionar.Location = New System.Drawing.Point(4, 3)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(91, 39)
        Me.botaoAdicionar.TabIndex = 42
        Me.botaoAdicionar.Text = "Novo"
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "EditarB24.png")
        Me.ImageList1.Images.SetKeyName(1, "ExcluirC24.png")
        '
        'F0014Categorias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 390)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "F001CliForneCatMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Categorias de projectos"
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents opcaoAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents legendaValidacao As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents textoNome As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoSalavar As System.Windows.Forms.Button
    Friend WithEvents opcaoEditar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoExcluir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents textoPesquisa2 As System.Windows.Forms.TextBox
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
