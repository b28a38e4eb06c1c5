<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReciboPagamento23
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReciboPagamento23))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboFormaDePagamento = New System.Windows.Forms.ComboBox()
        Me.legendaValorLiquido2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.botaoDefinirValor = New System.Windows.Forms.LinkLabel()
        Me.comboPercentagem = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaNome = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.legendaValorTotal = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.legendaDescontoTotal = New System.Windows.Forms.Label()
        Me.comoMoeda = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.legendaValorResidual = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.legendaValorLiquido = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoConfirmarSo = New System.Windows.Forms.Button()
        Me.botaoAnular = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.legendaTitulo = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoAdicionarFactura = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoEfectuarDesconto = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoRecibo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel38 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel46 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSerie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhPadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVendaAGT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RODAPE6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel61 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFormasDePagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNome = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIF = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefone = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeanoFiscal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel55 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMoeda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel56 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaCambio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RODAPE5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorKilapi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorDaParcela = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorApagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorResidual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape0 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel51 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel52 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeContaFormaPagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoForma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipoActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaDataEmissaoFactura = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Rodape1.SuspendLayout()
        Me.RODAPE6.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.RODAPE5.SuspendLayout()
        Me.Rodape0.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(532, 401)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(532, 330)
        Me.Panel4.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.ComboFormaDePagamento)
        Me.GroupBox2.Controls.Add(Me.legendaValorLiquido2)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.botaoDefinirValor)
        Me.GroupBox2.Controls.Add(Me.comboPercentagem)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 207)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(507, 115)
        Me.GroupBox2.TabIndex = 270
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modalidades e pagamento"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 25)
        Me.Label1.TabIndex = 269
        Me.Label1.Text = "VALOR À LIQUIDAR:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboFormaDePagamento
        '
        Me.ComboFormaDePagamento.BackColor = System.Drawing.SystemColors.Info
        Me.ComboFormaDePagamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboFormaDePagamento.FormattingEnabled = True
        Me.ComboFormaDePagamento.Location = New System.Drawing.Point(186, 80)
        Me.ComboFormaDePagamento.Name = "ComboFormaDePagamento"
        Me.ComboFormaDePagamento.Size = New System.Drawing.Size(241, 25)
        Me.ComboFormaDePagamento.TabIndex = 9
        '
        'legendaValorLiquido2
        '
        Me.legendaValorLiquido2.BackColor = System.Drawing.Color.White
        Me.legendaValorLiquido2.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorLiquido2.ForeColor = System.Drawing.Color.Blue
        Me.legendaValorLiquido2.Location = New System.Drawing.Point(186, 51)
        Me.legendaValorLiquido2.Name = "legendaValorLiquido2"
        Me.legendaValorLiquido2.Size = New System.Drawing.Size(241, 23)
        Me.legendaValorLiquido2.TabIndex = 267
        Me.legendaValorLiquido2.Text = "Vazio"
        Me.legendaValorLiquido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(174, 26)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "FORMA DE PAGAMENTO:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoDefinirValor
        '
        Me.botaoDefinirValor.AutoSize = True
        Me.botaoDefinirValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoDefinirValor.Location = New System.Drawing.Point(345, 25)
        Me.botaoDefinirValor.Name = "botaoDefinirValor"
        Me.botaoDefinirValor.Size = New System.Drawing.Size(82, 12)
        Me.botaoDefinirValor.TabIndex = 129
        Me.botaoDefinirValor.TabStop = True
        Me.botaoDefinirValor.Text = "Eu escrevo o valor"
        '
        'comboPercentagem
        '
        Me.comboPercentagem.BackColor = System.Drawing.SystemColors.Info
        Me.comboPercentagem.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPercentagem.FormattingEnabled = True
        Me.comboPercentagem.Items.AddRange(New Object() {"10%", "20%", "25%", "30%", "40%", "50%", "60%", "70%", "75%", "80%", "90%", "100%", "5%"})
        Me.comboPercentagem.Location = New System.Drawing.Point(186, 19)
        Me.comboPercentagem.Name = "comboPercentagem"
        Me.comboPercentagem.Size = New System.Drawing.Size(130, 25)
        Me.comboPercentagem.TabIndex = 128
        Me.comboPercentagem.Text = "100%"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(174, 25)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "VALOR À LIQUIDAR"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.legendaDataEmissaoFactura)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.legendaNome)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.legendaValorTotal)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.legendaDescontoTotal)
        Me.GroupBox1.Controls.Add(Me.comoMoeda)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.legendaValorResidual)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.legendaValorLiquido)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(507, 195)
        Me.GroupBox1.TabIndex = 269
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados da dívida"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 18)
        Me.Label3.TabIndex = 155
        Me.Label3.Text = "Nome do Cliente:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNome
        '
        Me.legendaNome.BackColor = System.Drawing.Color.White
        Me.legendaNome.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNome.Location = New System.Drawing.Point(151, 19)
        Me.legendaNome.Name = "legendaNome"
        Me.legendaNome.Size = New System.Drawing.Size(350, 18)
        Me.legendaNome.TabIndex = 156
        Me.legendaNome.Text = "Vazio"
        Me.legendaNome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 18)
        Me.Label6.TabIndex = 145
        Me.Label6.Text = "Valor total:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValorTotal
        '
        Me.legendaValorTotal.BackColor = System.Drawing.Color.White
        Me.legendaValorTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorTotal.Location = New System.Drawing.Point(151, 42)
        Me.legendaValorTotal.Name = "legendaValorTotal"
        Me.legendaValorTotal.Size = New System.Drawing.Size(350, 18)
        Me.legendaValorTotal.TabIndex = 146
        Me.legendaValorTotal.Text = "Vazio"
        Me.legendaValorTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 20)
        Me.Label8.TabIndex = 147
        Me.Label8.Text = "Desconto total:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaDescontoTotal
        '
        Me.legendaDescontoTotal.BackColor = System.Drawing.Color.White
        Me.legendaDescontoTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDescontoTotal.Location = New System.Drawing.Point(151, 63)
        Me.legendaDescontoTotal.Name = "legendaDescontoTotal"
        Me.legendaDescontoTotal.Size = New System.Drawing.Size(350, 18)
        Me.legendaDescontoTotal.TabIndex = 148
        Me.legendaDescontoTotal.Text = "Vazio"
        Me.legendaDescontoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comoMoeda
        '
        Me.comoMoeda.BackColor = System.Drawing.Color.White
        Me.comoMoeda.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comoMoeda.Location = New System.Drawing.Point(151, 131)
        Me.comoMoeda.Name = "comoMoeda"
        Me.comoMoeda.Size = New System.Drawing.Size(350, 21)
        Me.comoMoeda.TabIndex = 154
        Me.comoMoeda.Text = "Vazio"
        Me.comoMoeda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 18)
        Me.Label4.TabIndex = 151
        Me.Label4.Text = "Valor residual:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 21)
        Me.Label7.TabIndex = 153
        Me.Label7.Text = "Moeda:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValorResidual
        '
        Me.legendaValorResidual.BackColor = System.Drawing.Color.White
        Me.legendaValorResidual.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorResidual.Location = New System.Drawing.Point(151, 109)
        Me.legendaValorResidual.Name = "legendaValorResidual"
        Me.legendaValorResidual.Size = New System.Drawing.Size(350, 18)
        Me.legendaValorResidual.TabIndex = 152
        Me.legendaValorResidual.Text = "Vazio"
        Me.legendaValorResidual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 21)
        Me.Label10.TabIndex = 149
        Me.Label10.Text = "VALOR À LIQUIDAR:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValorLiquido
        '
        Me.legendaValorLiquido.BackColor = System.Drawing.Color.White
        Me.legendaValorLiquido.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorLiquido.ForeColor = System.Drawing.Color.Blue
        Me.legendaValorLiquido.Location = New System.Drawing.Point(151, 85)
        Me.legendaValorLiquido.Name = "legendaValorLiquido"
        Me.legendaValorLiquido.Size = New System.Drawing.Size(350, 21)
        Me.legendaValorLiquido.TabIndex = 150
        Me.legendaValorLiquido.Text = "Vazio"
        Me.legendaValorLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.botaoConfirmarSo)
        Me.Panel3.Controls.Add(Me.botaoAnular)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 352)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(532, 49)
        Me.Panel3.TabIndex = 1
        '
        'botaoConfirmarSo
        '
        Me.botaoConfirmarSo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoConfirmarSo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoConfirmarSo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoConfirmarSo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfirmarSo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoConfirmarSo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoConfirmarSo.Image = CType(resources.GetObject("botaoConfirmarSo.Image"), System.Drawing.Image)
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(274, 6)
        Me.botaoConfirmarSo.Name = "botaoConfirmarSo"
        Me.botaoConfirmarSo.Size = New System.Drawing.Size(112, 36)
        Me.botaoConfirmarSo.TabIndex = 120
        Me.botaoConfirmarSo.Text = "Concluir"
        Me.botaoConfirmarSo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConfirmarSo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoConfirmarSo.UseVisualStyleBackColor = True
        '
        'botaoAnular
        '
        Me.botaoAnular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAnular.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAnular.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAnular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAnular.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAnular.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAnular.Image = CType(resources.GetObject("botaoAnular.Image"), System.Drawing.Image)
        Me.botaoAnular.Location = New System.Drawing.Point(146, 6)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(122, 36)
        Me.botaoAnular.TabIndex = 119
        Me.botaoAnular.Text = "Cancelar"
        Me.botaoAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAnular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAnular.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.legendaTitulo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(532, 22)
        Me.Panel2.TabIndex = 0
        '
        'legendaTitulo
        '
        Me.legendaTitulo.BackColor = System.Drawing.Color.White
        Me.legendaTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaTitulo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTitulo.Location = New System.Drawing.Point(0, 0)
        Me.legendaTitulo.Name = "legendaTitulo"
        Me.legendaTitulo.Size = New System.Drawing.Size(532, 22)
        Me.legendaTitulo.TabIndex = 157
        Me.legendaTitulo.Text = "EMISSÃO DE RECIBO"
        Me.legendaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAdicionarFactura, Me.opcaoEfectuarDesconto})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(310, 56)
        '
        'opcaoAdicionarFactura
        '
        Me.opcaoAdicionarFactura.Name = "opcaoAdicionarFactura"
        Me.opcaoAdicionarFactura.Size = New System.Drawing.Size(309, 26)
        Me.opcaoAdicionarFactura.Text = "Adicionar Factura"
        '
        'opcaoEfectuarDesconto
        '
        Me.opcaoEfectuarDesconto.Name = "opcaoEfectuarDesconto"
        Me.opcaoEfectuarDesconto.Size = New System.Drawing.Size(309, 26)
        Me.opcaoEfectuarDesconto.Text = "Efectuar desconto Financeiro"
        '
        'Rodape1
        '
        Me.Rodape1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel29, Me.rodapeCodigoRecibo, Me.ToolStripStatusLabel8, Me.rodapeCodigoVenda, Me.ToolStripStatusLabel34, Me.rodapeData, Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel21, Me.rodapeEhPadrao, Me.ToolStripStatusLabel22, Me.rodapeCodigoVendaAGT})
        Me.Rodape1.Location = New System.Drawing.Point(0, 636)
        Me.Rodape1.Name = "Rodape1"
        Me.Rodape1.Size = New System.Drawing.Size(527, 22)
        Me.Rodape1.TabIndex = 266
        Me.Rodape1.Text = "StatusStrip2"
        Me.Rodape1.Visible = False
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel29.Text = "Recibo: "
        '
        'rodapeCodigoRecibo
        '
        Me.rodapeCodigoRecibo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoRecibo.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoRecibo.Name = "rodapeCodigoRecibo"
        Me.rodapeCodigoRecibo.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoRecibo.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel8.Text = "Id Venda: "
        '
        'rodapeCodigoVenda
        '
        Me.rodapeCodigoVenda.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoVenda.Text = "Vazio"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel34.Text = "Data venda: "
        '
        'rodapeData
        '
        Me.rodapeData.Name = "rodapeData"
        Me.rodapeData.Size = New System.Drawing.Size(26, 17)
        Me.rodapeData.Text = "Vazio"
        '
        'ToolStripStatusLabel38
        '
        Me.ToolStripStatusLabel38.Name = "ToolStripStatusLabel38"
        Me.ToolStripStatusLabel38.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel38.Text = "Id Tipo DOC: "
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel46
        '
        Me.ToolStripStatusLabel46.Name = "ToolStripStatusLabel46"
        Me.ToolStripStatusLabel46.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel46.Text = " Série: "
        '
        'rodapeCodigoSerie
        '
        Me.rodapeCodigoSerie.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoSerie.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoSerie.Name = "rodapeCodigoSerie"
        Me.rodapeCodigoSerie.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoSerie.Text = "Vazio"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel21.Text = "  É padrão: "
        '
        'rodapeEhPadrao
        '
        Me.rodapeEhPadrao.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhPadrao.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhPadrao.Name = "rodapeEhPadrao"
        Me.rodapeEhPadrao.Size = New System.Drawing.Size(27, 17)
        Me.rodapeEhPadrao.Text = "False"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel22.Text = "Venda AGT: "
        '
        'rodapeCodigoVendaAGT
        '
        Me.rodapeCodigoVendaAGT.Name = "rodapeCodigoVendaAGT"
        Me.rodapeCodigoVendaAGT.Size = New System.Drawing.Size(26, 17)
        Me.rodapeCodigoVendaAGT.Text = "Vazio"
        '
        'RODAPE6
        '
        Me.RODAPE6.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RODAPE6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel61, Me.rodapeFormasDePagamento})
        Me.RODAPE6.Location = New System.Drawing.Point(0, 402)
        Me.RODAPE6.Name = "RODAPE6"
        Me.RODAPE6.Size = New System.Drawing.Size(816, 22)
        Me.RODAPE6.TabIndex = 269
        Me.RODAPE6.Text = "StatusStrip2"
        Me.RODAPE6.Visible = False
        '
        'ToolStripStatusLabel61
        '
        Me.ToolStripStatusLabel61.Name = "ToolStripStatusLabel61"
        Me.ToolStripStatusLabel61.Size = New System.Drawing.Size(83, 17)
        Me.ToolStripStatusLabel61.Text = "Formas pgmto XML:"
        '
        'rodapeFormasDePagamento
        '
        Me.rodapeFormasDePagamento.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFormasDePagamento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeFormasDePagamento.Name = "rodapeFormasDePagamento"
        Me.rodapeFormasDePagamento.Size = New System.Drawing.Size(48, 17)
        Me.rodapeFormasDePagamento.Text = "CC;Cartão;0"
        '
        'rodape2
        '
        Me.rodape2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.rodapeNome, Me.ToolStripStatusLabel12, Me.rodapeNIF, Me.ToolStripStatusLabel15, Me.rodapeTelefone, Me.ToolStripStatusLabel13, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel6, Me.rodapeanoFiscal, Me.ToolStripStatusLabel55, Me.rodapeCodigoMoeda, Me.ToolStripStatusLabel56, Me.rodapeTaxaCambio})
        Me.rodape2.Location = New System.Drawing.Point(0, 424)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(816, 22)
        Me.rodape2.TabIndex = 267
        Me.rodape2.Text = "StatusStrip2"
        Me.rodape2.Visible = False
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel10.Text = "Nome: "
        '
        'rodapeNome
        '
        Me.rodapeNome.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNome.ForeColor = System.Drawing.Color.Green
        Me.rodapeNome.Name = "rodapeNome"
        Me.rodapeNome.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNome.Text = "Vazio"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel12.Text = "NIF: "
        '
        'rodapeNIF
        '
        Me.rodapeNIF.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNIF.ForeColor = System.Drawing.Color.Red
        Me.rodapeNIF.Name = "rodapeNIF"
        Me.rodapeNIF.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNIF.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel15.Text = "Tel: "
        '
        'rodapeTelefone
        '
        Me.rodapeTelefone.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTelefone.Name = "rodapeTelefone"
        Me.rodapeTelefone.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTelefone.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel13.Text = "  Id Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(25, 17)
        Me.ToolStripStatusLabel6.Text = "Ano: "
        '
        'rodapeanoFiscal
        '
        Me.rodapeanoFiscal.Name = "rodapeanoFiscal"
        Me.rodapeanoFiscal.Size = New System.Drawing.Size(26, 17)
        Me.rodapeanoFiscal.Text = "Vazio"
        '
        'ToolStripStatusLabel55
        '
        Me.ToolStripStatusLabel55.Name = "ToolStripStatusLabel55"
        Me.ToolStripStatusLabel55.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel55.Text = "xxxxxxxx IdMoeda: "
        '
        'rodapeCodigoMoeda
        '
        Me.rodapeCodigoMoeda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMoeda.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoMoeda.Name = "rodapeCodigoMoeda"
        Me.rodapeCodigoMoeda.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoMoeda.Text = "Vazio"
        '
        'ToolStripStatusLabel56
        '
        Me.ToolStripStatusLabel56.Name = "ToolStripStatusLabel56"
        Me.ToolStripStatusLabel56.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel56.Text = "TaxaCâmbio:: "
        '
        'rodapeTaxaCambio
        '
        Me.rodapeTaxaCambio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaCambio.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxaCambio.Name = "rodapeTaxaCambio"
        Me.rodapeTaxaCambio.Size = New System.Drawing.Size(34, 17)
        Me.rodapeTaxaCambio.Text = "Vazio"
        '
        'RODAPE5
        '
        Me.RODAPE5.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RODAPE5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeValorKilapi, Me.ToolStripStatusLabel7, Me.rodapeTaxa, Me.ToolStripStatusLabel14, Me.rodapeValorDaParcela, Me.ToolStripStatusLabel4, Me.rodapeDesconto, Me.ToolStripStatusLabel3, Me.rodapeValorApagar, Me.ToolStripStatusLabel1, Me.rodapeValorResidual, Me.ToolStripStatusLabel17, Me.rodapeValorEntregue, Me.ToolStripStatusLabel18, Me.rodapeValorCaixa, Me.ToolStripStatusLabel19, Me.rodapeValorBanco})
        Me.RODAPE5.Location = New System.Drawing.Point(0, 446)
        Me.RODAPE5.Name = "RODAPE5"
        Me.RODAPE5.Size = New System.Drawing.Size(816, 22)
        Me.RODAPE5.TabIndex = 268
        Me.RODAPE5.Text = "StatusStrip2"
        Me.RODAPE5.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel2.Text = "Kilapi:"
        '
        'rodapeValorKilapi
        '
        Me.rodapeValorKilapi.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorKilapi.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorKilapi.Name = "rodapeValorKilapi"
        Me.rodapeValorKilapi.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorKilapi.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel7.Text = "Taxa: "
        '
        'rodapeTaxa
        '
        Me.rodapeTaxa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxa.ForeColor = System.Drawing.Color.Red
        Me.rodapeTaxa.Name = "rodapeTaxa"
        Me.rodapeTaxa.Size = New System.Drawing.Size(20, 17)
        Me.rodapeTaxa.Text = "100"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel14.Text = "Valor da parcela."
        '
        'rodapeValorDaParcela
        '
        Me.rodapeValorDaParcela.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorDaParcela.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorDaParcela.Name = "rodapeValorDaParcela"
        Me.rodapeValorDaParcela.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorDaParcela.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel4.Text = "Desconto: "
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDesconto.ForeColor = System.Drawing.Color.Green
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(10, 17)
        Me.rodapeDesconto.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(92, 17)
        Me.ToolStripStatusLabel3.Text = "Val. à pagar (Parcela): "
        '
        'rodapeValorApagar
        '
        Me.rodapeValorApagar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorApagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorApagar.Name = "rodapeValorApagar"
        Me.rodapeValorApagar.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorApagar.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel1.Text = "V. residual: "
        '
        'rodapeValorResidual
        '
        Me.rodapeValorResidual.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorResidual.ForeColor = System.Drawing.Color.Black
        Me.rodapeValorResidual.Name = "rodapeValorResidual"
        Me.rodapeValorResidual.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorResidual.Text = "0"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel17.Text = "Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorEntregue.Text = "0"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel18.Text = "Caixa: "
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(28, 17)
        Me.rodapeValorCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel19.Text = "V. Banco: "
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(28, 17)
        Me.rodapeValorBanco.Text = "Vazio"
        '
        'Rodape0
        '
        Me.Rodape0.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel51, Me.ToolStripStatusLabel52, Me.ToolStripStatusLabel16, Me.rodapeContaFormaPagamento, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel9, Me.rodapeCodigoForma, Me.ToolStripStatusLabel20, Me.rodapeTroco, Me.ToolStripStatusLabel11, Me.rodapeTipoActividade})
        Me.Rodape0.Location = New System.Drawing.Point(0, 468)
        Me.Rodape0.Name = "Rodape0"
        Me.Rodape0.Size = New System.Drawing.Size(816, 22)
        Me.Rodape0.TabIndex = 265
        Me.Rodape0.Text = "Data e entrega:"
        Me.Rodape0.Visible = False
        '
        'ToolStripStatusLabel51
        '
        Me.ToolStripStatusLabel51.Name = "ToolStripStatusLabel51"
        Me.ToolStripStatusLabel51.Size = New System.Drawing.Size(97, 17)
        Me.ToolStripStatusLabel51.Text = "A forma de pgmt tá ok: "
        '
        'ToolStripStatusLabel52
        '
        Me.ToolStripStatusLabel52.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel52.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel52.Name = "ToolStripStatusLabel52"
        Me.ToolStripStatusLabel52.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel52.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel16.Text = "Conta:"
        '
        'rodapeContaFormaPagamento
        '
        Me.rodapeContaFormaPagamento.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeContaFormaPagamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeContaFormaPagamento.Name = "rodapeContaFormaPagamento"
        Me.rodapeContaFormaPagamento.Size = New System.Drawing.Size(28, 17)
        Me.rodapeContaFormaPagamento.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(90, 17)
        Me.ToolStripStatusLabel5.Text = "ToolStripStatusLabel5"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel9.Text = " Id Forma Pgmto: "
        '
        'rodapeCodigoForma
        '
        Me.rodapeCodigoForma.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoForma.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoForma.Name = "rodapeCodigoForma"
        Me.rodapeCodigoForma.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoForma.Text = "Vazio"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel20.Text = "    Troco:"
        '
        'rodapeTroco
        '
        Me.rodapeTroco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTroco.ForeColor = System.Drawing.Color.Red
        Me.rodapeTroco.Name = "rodapeTroco"
        Me.rodapeTroco.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTroco.Text = "0"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel11.Text = "Actividade: "
        '
        'rodapeTipoActividade
        '
        Me.rodapeTipoActividade.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipoActividade.ForeColor = System.Drawing.Color.Red
        Me.rodapeTipoActividade.Name = "rodapeTipoActividade"
        Me.rodapeTipoActividade.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTipoActividade.Text = "Vazio"
        '
        'legendaDataEmissaoFactura
        '
        Me.legendaDataEmissaoFactura.BackColor = System.Drawing.Color.White
        Me.legendaDataEmissaoFactura.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataEmissaoFactura.Location = New System.Drawing.Point(145, 159)
        Me.legendaDataEmissaoFactura.Name = "legendaDataEmissaoFactura"
        Me.legendaDataEmissaoFactura.Size = New System.Drawing.Size(350, 21)
        Me.legendaDataEmissaoFactura.TabIndex = 158
        Me.legendaDataEmissaoFactura.Text = "Vazio"
        Me.legendaDataEmissaoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 21)
        Me.Label9.TabIndex = 157
        Me.Label9.Text = "Data de Emissão:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmReciboPagamento23
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 401)
        Me.ControlBox = False
        Me.Controls.Add(Me.Rodape1)
        Me.Controls.Add(Me.RODAPE6)
        Me.Controls.Add(Me.rodape2)
        Me.Controls.Add(Me.RODAPE5)
        Me.Controls.Add(Me.Rodape0)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmReciboPagamento23"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Registando Pagamento"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Rodape1.ResumeLayout(False)
        Me.Rodape1.PerformLayout()
        Me.RODAPE6.ResumeLayout(False)
        Me.RODAPE6.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.RODAPE5.ResumeLayout(False)
        Me.RODAPE5.PerformLayout()
        Me.Rodape0.ResumeLayout(False)
        Me.Rodape0.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoConfirmarSo As System.Windows.Forms.Button
    Friend WithEvents botaoAnular As System.Windows.Forms.Button
    Friend WithEvents comoMoeda As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents legendaValorLiquido As System.Windows.Forms.Label
    Friend WithEvents legendaValorResidual As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents legendaDescontoTotal As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents legendaValorTotal As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents legendaValorLiquido2 As System.Windows.Forms.Label
    Friend WithEvents botaoDefinirValor As System.Windows.Forms.LinkLabel
    Friend WithEvents comboPercentagem As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboFormaDePagamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents opcaoAdicionarFactura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoEfectuarDesconto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoRecibo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel34 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel38 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel46 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoSerie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhPadrao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel22 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVendaAGT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RODAPE6 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel61 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFormasDePagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNome As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNIF As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTelefone As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeanoFiscal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel55 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMoeda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel56 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaCambio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RODAPE5 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorKilapi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorDaParcela As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorApagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorResidual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorEntregue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Rodape0 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel51 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel52 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeContaFormaPagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoForma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTroco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTipoActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaNome As System.Windows.Forms.Label
    Friend WithEvents legendaTitulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents legendaDataEmissaoFactura As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
