<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTelaVendaImobilizado
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTelaVendaImobilizado))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.menuOperacaoProduto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExcluirEsteProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoExcluirTodosProdutos = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecarregarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorDireita = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.PanelEsquerdaCaixa = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoAnular = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorDodosServicos = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Rodape7 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeContaFormaPagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel44 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefoneCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel43 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIFCli = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel63 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape10 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel68 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel69 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalDeItens = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape0 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCategoriaServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rodapeEnderecoDeDescargaXML = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoDataEnvioDaMercadoria = New System.Windows.Forms.DateTimePicker()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.legendaEstado = New System.Windows.Forms.Label()
        Me.rodape12 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape13 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel45 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel54 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel83 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel84 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel85 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel86 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel87 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel88 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoPrecoLiquido = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoQuantidade = New System.Windows.Forms.NumericUpDown()
        Me.comboProduto = New System.Windows.Forms.ComboBox()
        Me.botaoAdicionarServico = New System.Windows.Forms.Button()
        Me.contentorDadosPessoais = New System.Windows.Forms.Panel()
        Me.textoApelido = New System.Windows.Forms.TextBox()
        Me.botaoAddCliente = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.menuOperacaoProduto.SuspendLayout()
        Me.contentorDireita.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorDodosServicos.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Rodape7.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.Rodape3.SuspendLayout()
        Me.rodape10.SuspendLayout()
        Me.Rodape0.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.rodape12.SuspendLayout()
        Me.rodape13.SuspendLayout()
        CType(Me.textoQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorDadosPessoais.SuspendLayout()
        CType(Me.botaoAddCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'menuOperacaoProduto
        '
        Me.menuOperacaoProduto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuOperacaoProduto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcluirEsteProdutoToolStripMenuItem, Me.opcaoExcluirTodosProdutos, Me.RecarregarTabelaToolStripMenuItem})
        Me.menuOperacaoProduto.Name = "menuOperacaoProduto"
        Me.menuOperacaoProduto.Size = New System.Drawing.Size(251, 94)
        '
        'ExcluirEsteProdutoToolStripMenuItem
        '
        Me.ExcluirEsteProdutoToolStripMenuItem.Image = CType(resources.GetObject("ExcluirEsteProdutoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExcluirEsteProdutoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExcluirEsteProdutoToolStripMenuItem.Name = "ExcluirEsteProdutoToolStripMenuItem"
        Me.ExcluirEsteProdutoToolStripMenuItem.Size = New System.Drawing.Size(250, 30)
        Me.ExcluirEsteProdutoToolStripMenuItem.Text = "Excluir este Serviços"
        '
        'opcaoExcluirTodosProdutos
        '
        Me.opcaoExcluirTodosProdutos.Image = CType(resources.GetObject("opcaoExcluirTodosProdutos.Image"), System.Drawing.Image)
        Me.opcaoExcluirTodosProdutos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoExcluirTodosProdutos.Name = "opcaoExcluirTodosProdutos"
        Me.opcaoExcluirTodosProdutos.Size = New System.Drawing.Size(250, 30)
        Me.opcaoExcluirTodosProdutos.Text = "Excluir todos Serviços"
        '
        'RecarregarTabelaToolStripMenuItem
        '
        Me.RecarregarTabelaToolStripMenuItem.Image = CType(resources.GetObject("RecarregarTabelaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarTabelaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarTabelaToolStripMenuItem.Name = "RecarregarTabelaToolStripMenuItem"
        Me.RecarregarTabelaToolStripMenuItem.Size = New System.Drawing.Size(250, 30)
        Me.RecarregarTabelaToolStripMenuItem.Text = "Recarregar tabela"
        '
        'contentorDireita
        '
        Me.contentorDireita.BackColor = System.Drawing.Color.White
        Me.contentorDireita.Controls.Add(Me.Panel16)
        Me.contentorDireita.Controls.Add(Me.PanelEsquerdaCaixa)
        Me.contentorDireita.Controls.Add(Me.Panel1)
        Me.contentorDireita.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorDireita.Location = New System.Drawing.Point(1084, 0)
        Me.contentorDireita.Name = "contentorDireita"
        Me.contentorDireita.Size = New System.Drawing.Size(331, 600)
        Me.contentorDireita.TabIndex = 1
        '
        'Panel16
        '
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(0, 516)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(331, 84)
        Me.Panel16.TabIndex = 8
        '
        'PanelEsquerdaCaixa
        '
        Me.PanelEsquerdaCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaCaixa.Location = New System.Drawing.Point(0, 108)
        Me.PanelEsquerdaCaixa.Name = "PanelEsquerdaCaixa"
        Me.PanelEsquerdaCaixa.Size = New System.Drawing.Size(331, 85)
        Me.PanelEsquerdaCaixa.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.botaoAnular)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(331, 108)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(167, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(127, 36)
        Me.Button1.TabIndex = 118
        Me.Button1.Text = "Confirmar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'botaoAnular
        '
        Me.botaoAnular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAnular.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAnular.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAnular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAnular.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAnular.ForeColor = System.Drawing.Color.Red
        Me.botaoAnular.Image = CType(resources.GetObject("botaoAnular.Image"), System.Drawing.Image)
        Me.botaoAnular.Location = New System.Drawing.Point(33, 10)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(111, 36)
        Me.botaoAnular.TabIndex = 116
        Me.botaoAnular.Text = "Cancelar"
        Me.botaoAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAnular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAnular.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1084, 600)
        Me.Panel2.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorDodosServicos)
        Me.Panel3.Controls.Add(Me.contentorDadosPessoais)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1084, 600)
        Me.Panel3.TabIndex = 1
        '
        'contentorDodosServicos
        '
        Me.contentorDodosServicos.Controls.Add(Me.Panel4)
        Me.contentorDodosServicos.Controls.Add(Me.Panel7)
        Me.contentorDodosServicos.Controls.Add(Me.Panel8)
        Me.contentorDodosServicos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDodosServicos.Location = New System.Drawing.Point(0, 45)
        Me.contentorDodosServicos.Name = "contentorDodosServicos"
        Me.contentorDodosServicos.Size = New System.Drawing.Size(1084, 555)
        Me.contentorDodosServicos.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 122)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1084, 393)
        Me.Panel4.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Rodape7)
        Me.Panel6.Controls.Add(Me.Rodape6)
        Me.Panel6.Controls.Add(Me.Rodape3)
        Me.Panel6.Controls.Add(Me.rodape10)
        Me.Panel6.Controls.Add(Me.Rodape0)
        Me.Panel6.Controls.Add(Me.tabelaProdutos)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(183, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(901, 393)
        Me.Panel6.TabIndex = 2
        '
        'Rodape7
        '
        Me.Rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel23, Me.rodapeContaFormaPagamento})
        Me.Rodape7.Location = New System.Drawing.Point(0, 283)
        Me.Rodape7.Name = "Rodape7"
        Me.Rodape7.Size = New System.Drawing.Size(901, 22)
        Me.Rodape7.TabIndex = 252
        Me.Rodape7.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel23.Text = "Conta:"
        '
        'rodapeContaFormaPagamento
        '
        Me.rodapeContaFormaPagamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeContaFormaPagamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeContaFormaPagamento.Name = "rodapeContaFormaPagamento"
        Me.rodapeContaFormaPagamento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeContaFormaPagamento.Text = "Vazio"
        '
        'Rodape6
        '
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel44, Me.rodapeTelefoneCliente, Me.ToolStripStatusLabel43, Me.rodapeNIFCli, Me.ToolStripStatusLabel28, Me.textoCodigoProduto})
        Me.Rodape6.Location = New System.Drawing.Point(0, 305)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(901, 22)
        Me.Rodape6.TabIndex = 251
        Me.Rodape6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel44
        '
        Me.ToolStripStatusLabel44.Name = "ToolStripStatusLabel44"
        Me.ToolStripStatusLabel44.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel44.Text = "Tel: "
        '
        'rodapeTelefoneCliente
        '
        Me.rodapeTelefoneCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTelefoneCliente.Name = "rodapeTelefoneCliente"
        Me.rodapeTelefoneCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTelefoneCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel43
        '
        Me.ToolStripStatusLabel43.Name = "ToolStripStatusLabel43"
        Me.ToolStripStatusLabel43.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel43.Text = "NIF: "
        '
        'rodapeNIFCli
        '
        Me.rodapeNIFCli.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNIFCli.ForeColor = System.Drawing.Color.Red
        Me.rodapeNIFCli.Name = "rodapeNIFCli"
        Me.rodapeNIFCli.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNIFCli.Text = "Vazio"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel28.Text = "Id Prod: "
        '
        'textoCodigoProduto
        '
        Me.textoCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoProduto.ForeColor = System.Drawing.Color.Black
        Me.textoCodigoProduto.Name = "textoCodigoProduto"
        Me.textoCodigoProduto.Size = New System.Drawing.Size(36, 17)
        Me.textoCodigoProduto.Text = "Vazio"
        '
        'Rodape3
        '
        Me.Rodape3.BackColor = System.Drawing.Color.Bisque
        Me.Rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel63, Me.rodapeUnidade})
        Me.Rodape3.Location = New System.Drawing.Point(0, 327)
        Me.Rodape3.Name = "Rodape3"
        Me.Rodape3.Size = New System.Drawing.Size(901, 22)
        Me.Rodape3.TabIndex = 248
        Me.Rodape3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel63
        '
        Me.ToolStripStatusLabel63.Name = "ToolStripStatusLabel63"
        Me.ToolStripStatusLabel63.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel63.Text = "Unidade: "
        '
        'rodapeUnidade
        '
        Me.rodapeUnidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUnidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeUnidade.Name = "rodapeUnidade"
        Me.rodapeUnidade.Size = New System.Drawing.Size(23, 17)
        Me.rodapeUnidade.Text = "Un"
        '
        'rodape10
        '
        Me.rodape10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodape10.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel68, Me.ToolStripStatusLabel69, Me.rodapeTotalDeItens})
        Me.rodape10.Location = New System.Drawing.Point(0, 349)
        Me.rodape10.Name = "rodape10"
        Me.rodape10.Size = New System.Drawing.Size(901, 22)
        Me.rodape10.TabIndex = 247
        Me.rodape10.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel68
        '
        Me.ToolStripStatusLabel68.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel68.Name = "ToolStripStatusLabel68"
        Me.ToolStripStatusLabel68.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel68.Text = "TOTAIS:"
        '
        'ToolStripStatusLabel69
        '
        Me.ToolStripStatusLabel69.Name = "ToolStripStatusLabel69"
        Me.ToolStripStatusLabel69.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel69.Text = "Itens: "
        '
        'rodapeTotalDeItens
        '
        Me.rodapeTotalDeItens.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalDeItens.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalDeItens.Name = "rodapeTotalDeItens"
        Me.rodapeTotalDeItens.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalDeItens.Text = "0"
        '
        'Rodape0
        '
        Me.Rodape0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel2, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel5, Me.rodapeCategoriaServico})
        Me.Rodape0.Location = New System.Drawing.Point(0, 371)
        Me.Rodape0.Name = "Rodape0"
        Me.Rodape0.Size = New System.Drawing.Size(901, 22)
        Me.Rodape0.TabIndex = 239
        Me.Rodape0.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel1.Text = "Id Saída: "
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFactura.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel2.Text = "Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCodigoCliente.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel5.Text = "Cat.Serv:"
        '
        'rodapeCategoriaServico
        '
        Me.rodapeCategoriaServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCategoriaServico.ForeColor = System.Drawing.Color.Green
        Me.rodapeCategoriaServico.Name = "rodapeCategoriaServico"
        Me.rodapeCategoriaServico.Size = New System.Drawing.Size(22, 17)
        Me.rodapeCategoriaServico.Text = "BC"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.tabelaProdutos.ColumnHeadersHeight = 30
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column1, Me.Column2})
        Me.tabelaProdutos.ContextMenuStrip = Me.menuOperacaoProduto
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle12
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(901, 393)
        Me.tabelaProdutos.TabIndex = 112
        '
        'Column9
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO DO BEM"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 400
        '
        'Column1
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column1.HeaderText = "QTDE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "Id"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 70
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rodapeEnderecoDeDescargaXML)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(183, 393)
        Me.Panel5.TabIndex = 1
        Me.Panel5.Visible = False
        '
        'rodapeEnderecoDeDescargaXML
        '
        Me.rodapeEnderecoDeDescargaXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeEnderecoDeDescargaXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEnderecoDeDescargaXML.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeEnderecoDeDescargaXML.Location = New System.Drawing.Point(0, 0)
        Me.rodapeEnderecoDeDescargaXML.Name = "rodapeEnderecoDeDescargaXML"
        Me.rodapeEnderecoDeDescargaXML.Size = New System.Drawing.Size(183, 92)
        Me.rodapeEnderecoDeDescargaXML.TabIndex = 250
        Me.rodapeEnderecoDeDescargaXML.Text = "Label1"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.ComboBox1)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.textoDataEnvioDaMercadoria)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 515)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1084, 40)
        Me.Panel7.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(650, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 28)
        Me.Label8.TabIndex = 266
        Me.Label8.Text = "Cor do artigo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(775, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(40, 29)
        Me.ComboBox1.TabIndex = 265
        Me.ComboBox1.Text = "0"
        Me.ComboBox1.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 23)
        Me.Label10.TabIndex = 261
        Me.Label10.Text = "Data de entrega:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoDataEnvioDaMercadoria
        '
        Me.textoDataEnvioDaMercadoria.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataEnvioDaMercadoria.Location = New System.Drawing.Point(137, 7)
        Me.textoDataEnvioDaMercadoria.Name = "textoDataEnvioDaMercadoria"
        Me.textoDataEnvioDaMercadoria.Size = New System.Drawing.Size(120, 23)
        Me.textoDataEnvioDaMercadoria.TabIndex = 262
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.legendaEstado)
        Me.Panel8.Controls.Add(Me.rodape12)
        Me.Panel8.Controls.Add(Me.rodape13)
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Controls.Add(Me.textoPrecoLiquido)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Controls.Add(Me.textoQuantidade)
        Me.Panel8.Controls.Add(Me.comboProduto)
        Me.Panel8.Controls.Add(Me.botaoAdicionarServico)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1084, 122)
        Me.Panel8.TabIndex = 1
        '
        'legendaEstado
        '
        Me.legendaEstado.BackColor = System.Drawing.Color.Transparent
        Me.legendaEstado.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaEstado.Location = New System.Drawing.Point(395, 36)
        Me.legendaEstado.Name = "legendaEstado"
        Me.legendaEstado.Size = New System.Drawing.Size(180, 39)
        Me.legendaEstado.TabIndex = 266
        Me.legendaEstado.Text = "---"
        Me.legendaEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape12
        '
        Me.rodape12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel26, Me.rodapeCodigoServico})
        Me.rodape12.Location = New System.Drawing.Point(0, 78)
        Me.rodape12.Name = "rodape12"
        Me.rodape12.Size = New System.Drawing.Size(1084, 22)
        Me.rodape12.TabIndex = 265
        Me.rodape12.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel26.Text = "Serviço: "
        '
        'rodapeCodigoServico
        '
        Me.rodapeCodigoServico.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServico.ForeColor = System.Drawing.Color.Black
        Me.rodapeCodigoServico.Name = "rodapeCodigoServico"
        Me.rodapeCodigoServico.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoServico.Text = "Vazio"
        '
        'rodape13
        '
        Me.rodape13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel45, Me.ToolStripStatusLabel54, Me.ToolStripStatusLabel83, Me.ToolStripStatusLabel84, Me.ToolStripStatusLabel85, Me.ToolStripStatusLabel86, Me.ToolStripStatusLabel87, Me.ToolStripStatusLabel88})
        Me.rodape13.Location = New System.Drawing.Point(0, 100)
        Me.rodape13.Name = "rodape13"
        Me.rodape13.Size = New System.Drawing.Size(1084, 22)
        Me.rodape13.TabIndex = 264
        Me.rodape13.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel45
        '
        Me.ToolStripStatusLabel45.Name = "ToolStripStatusLabel45"
        Me.ToolStripStatusLabel45.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel45.Text = "Factura: "
        '
        'ToolStripStatusLabel54
        '
        Me.ToolStripStatusLabel54.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel54.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel54.Name = "ToolStripStatusLabel54"
        Me.ToolStripStatusLabel54.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel54.Text = "Vazio"
        '
        'ToolStripStatusLabel83
        '
        Me.ToolStripStatusLabel83.Name = "ToolStripStatusLabel83"
        Me.ToolStripStatusLabel83.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel83.Text = "Cat.Serv:"
        '
        'ToolStripStatusLabel84
        '
        Me.ToolStripStatusLabel84.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel84.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel84.Name = "ToolStripStatusLabel84"
        Me.ToolStripStatusLabel84.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel84.Text = "BC"
        '
        'ToolStripStatusLabel85
        '
        Me.ToolStripStatusLabel85.Name = "ToolStripStatusLabel85"
        Me.ToolStripStatusLabel85.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel85.Text = "IdImposto:"
        '
        'ToolStripStatusLabel86
        '
        Me.ToolStripStatusLabel86.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel86.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel86.Name = "ToolStripStatusLabel86"
        Me.ToolStripStatusLabel86.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel86.Text = "Vazio"
        '
        'ToolStripStatusLabel87
        '
        Me.ToolStripStatusLabel87.Name = "ToolStripStatusLabel87"
        Me.ToolStripStatusLabel87.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel87.Text = "Nome Impt: "
        '
        'ToolStripStatusLabel88
        '
        Me.ToolStripStatusLabel88.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel88.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel88.Name = "ToolStripStatusLabel88"
        Me.ToolStripStatusLabel88.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel88.Text = "Vazio"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 40)
        Me.Label5.TabIndex = 232
        Me.Label5.Text = "Estado:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPrecoLiquido
        '
        Me.textoPrecoLiquido.BackColor = System.Drawing.Color.Transparent
        Me.textoPrecoLiquido.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoLiquido.Location = New System.Drawing.Point(133, 39)
        Me.textoPrecoLiquido.Name = "textoPrecoLiquido"
        Me.textoPrecoLiquido.Size = New System.Drawing.Size(180, 39)
        Me.textoPrecoLiquido.TabIndex = 233
        Me.textoPrecoLiquido.Text = "---"
        Me.textoPrecoLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 29)
        Me.Label9.TabIndex = 237
        Me.Label9.Text = "Designação:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoQuantidade
        '
        Me.textoQuantidade.DecimalPlaces = 2
        Me.textoQuantidade.Font = New System.Drawing.Font("Century Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(797, 7)
        Me.textoQuantidade.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(86, 28)
        Me.textoQuantidade.TabIndex = 236
        Me.textoQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoQuantidade.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'comboProduto
        '
        Me.comboProduto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboProduto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboProduto.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.comboProduto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProduto.FormattingEnabled = True
        Me.comboProduto.Location = New System.Drawing.Point(132, 6)
        Me.comboProduto.Name = "comboProduto"
        Me.comboProduto.Size = New System.Drawing.Size(659, 29)
        Me.comboProduto.TabIndex = 229
        '
        'botaoAdicionarServico
        '
        Me.botaoAdicionarServico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdicionarServico.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAdicionarServico.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAdicionarServico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAdicionarServico.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionarServico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAdicionarServico.Image = CType(resources.GetObject("botaoAdicionarServico.Image"), System.Drawing.Image)
        Me.botaoAdicionarServico.Location = New System.Drawing.Point(893, 3)
        Me.botaoAdicionarServico.Name = "botaoAdicionarServico"
        Me.botaoAdicionarServico.Size = New System.Drawing.Size(88, 36)
        Me.botaoAdicionarServico.TabIndex = 118
        Me.botaoAdicionarServico.Text = "Add"
        Me.botaoAdicionarServico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAdicionarServico.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionarServico.UseVisualStyleBackColor = True
        '
        'contentorDadosPessoais
        '
        Me.contentorDadosPessoais.BackColor = System.Drawing.Color.White
        Me.contentorDadosPessoais.Controls.Add(Me.textoApelido)
        Me.contentorDadosPessoais.Controls.Add(Me.botaoAddCliente)
        Me.contentorDadosPessoais.Controls.Add(Me.Label6)
        Me.contentorDadosPessoais.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorDadosPessoais.Location = New System.Drawing.Point(0, 0)
        Me.contentorDadosPessoais.Name = "contentorDadosPessoais"
        Me.contentorDadosPessoais.Size = New System.Drawing.Size(1084, 45)
        Me.contentorDadosPessoais.TabIndex = 0
        '
        'textoApelido
        '
        Me.textoApelido.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoApelido.Location = New System.Drawing.Point(93, 5)
        Me.textoApelido.Name = "textoApelido"
        Me.textoApelido.Size = New System.Drawing.Size(762, 27)
        Me.textoApelido.TabIndex = 243
        Me.textoApelido.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'botaoAddCliente
        '
        Me.botaoAddCliente.Image = CType(resources.GetObject("botaoAddCliente.Image"), System.Drawing.Image)
        Me.botaoAddCliente.Location = New System.Drawing.Point(861, 5)
        Me.botaoAddCliente.Name = "botaoAddCliente"
        Me.botaoAddCliente.Size = New System.Drawing.Size(42, 27)
        Me.botaoAddCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddCliente.TabIndex = 231
        Me.botaoAddCliente.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 27)
        Me.Label6.TabIndex = 227
        Me.Label6.Text = "CLIENTE:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "DeleteA24.png")
        '
        'FrmTelaVendaImobilizado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1415, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.contentorDireita)
        Me.Name = "FrmTelaVendaImobilizado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Emissão de factura de P. Serviços/Lavandaria"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.menuOperacaoProduto.ResumeLayout(False)
        Me.contentorDireita.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorDodosServicos.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Rodape7.ResumeLayout(False)
        Me.Rodape7.PerformLayout()
        Me.Rodape6.ResumeLayout(False)
        Me.Rodape6.PerformLayout()
        Me.Rodape3.ResumeLayout(False)
        Me.Rodape3.PerformLayout()
        Me.rodape10.ResumeLayout(False)
        Me.rodape10.PerformLayout()
        Me.Rodape0.ResumeLayout(False)
        Me.Rodape0.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.rodape12.ResumeLayout(False)
        Me.rodape12.PerformLayout()
        Me.rodape13.ResumeLayout(False)
        Me.rodape13.PerformLayout()
        CType(Me.textoQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorDadosPessoais.ResumeLayout(False)
        Me.contentorDadosPessoais.PerformLayout()
        CType(Me.botaoAddCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents menuOperacaoProduto As ContextMenuStrip
    Friend WithEvents ExcluirEsteProdutoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents contentorDireita As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents contentorDodosServicos As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Rodape0 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFactura As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents rodapeCategoriaServico As ToolStripStatusLabel
    Friend WithEvents tabelaProdutos As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents contentorDadosPessoais As Panel
    Friend WithEvents botaoAddCliente As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel16 As Panel
    Friend WithEvents PanelEsquerdaCaixa As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents botaoAnular As Button
    Friend WithEvents Rodape3 As StatusStrip
    Friend WithEvents ToolStripStatusLabel63 As ToolStripStatusLabel
    Friend WithEvents rodapeUnidade As ToolStripStatusLabel
    Friend WithEvents rodape10 As StatusStrip
    Friend WithEvents ToolStripStatusLabel68 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel69 As ToolStripStatusLabel
    Friend WithEvents rodapeTotalDeItens As ToolStripStatusLabel
    Friend WithEvents rodapeEnderecoDeDescargaXML As Label
    Friend WithEvents botaoAdicionarServico As Button
    Friend WithEvents ImageList2 As ImageList
    Friend WithEvents Label5 As Label
    Friend WithEvents textoPrecoLiquido As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents textoQuantidade As NumericUpDown
    Friend WithEvents comboProduto As ComboBox
    Friend WithEvents rodape12 As StatusStrip
    Friend WithEvents ToolStripStatusLabel26 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServico As ToolStripStatusLabel
    Friend WithEvents rodape13 As StatusStrip
    Friend WithEvents ToolStripStatusLabel45 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel54 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel83 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel84 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel85 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel86 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel87 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel88 As ToolStripStatusLabel
    Friend WithEvents opcaoExcluirTodosProdutos As ToolStripMenuItem
    Friend WithEvents textoApelido As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents textoDataEnvioDaMercadoria As DateTimePicker
    Friend WithEvents RecarregarTabelaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label8 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents legendaEstado As Label
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents Rodape7 As StatusStrip
    Friend WithEvents ToolStripStatusLabel23 As ToolStripStatusLabel
    Friend WithEvents rodapeContaFormaPagamento As ToolStripStatusLabel
    Friend WithEvents Rodape6 As StatusStrip
    Friend WithEvents ToolStripStatusLabel44 As ToolStripStatusLabel
    Friend WithEvents rodapeTelefoneCliente As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel43 As ToolStripStatusLabel
    Friend WithEvents rodapeNIFCli As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel28 As ToolStripStatusLabel
    Friend WithEvents textoCodigoProduto As ToolStripStatusLabel
End Class
