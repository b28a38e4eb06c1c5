Partial Class FrmNotaCredito10
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNotaCredito10))
        Me.contentorCasa = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.contentorNota = New System.Windows.Forms.Panel()
        Me.contentorNotaTabela = New System.Windows.Forms.Panel()
        Me.rodape7 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFormaDePagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel38 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel46 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSerie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVendaOrigem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel48 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDebitoOuCreditoNC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape8 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralaPagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape9 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalDeItensdaNota = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel47 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralBrutoNC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCMV = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhVendaPadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape10 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDescontoComercialNC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel30 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralComDescComercial = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralIvaNC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoFinanceiroDaNota = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTributavel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.contentorNotaRodape = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.legendaTotalDaNota = New System.Windows.Forms.Label()
        Me.textoDescontoFinanceiro = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contentorNotaCabecalho = New System.Windows.Forms.Panel()
        Me.legendaDadosDaNC = New System.Windows.Forms.Label()
        Me.ContentorFactura = New System.Windows.Forms.Panel()
        Me.contentorFacturaTabela = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel41 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoFinanceiroTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoFinanceiroDevolvido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoFinanceiroDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorVendaTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorVendaDevolvido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorVendaDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorIVATotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel27 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorIVADevolvido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorIVADisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel32 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoComercialTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel33 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoComercialDevolvido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoComercialDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoContraVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaeAGT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalItensVendaOriginal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipoDeNotaQuant = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaFactura = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.contentorFacturaRodape = New System.Windows.Forms.Panel()
        Me.legendaTotalDaFctura = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.contentorFacturaCabecalho = New System.Windows.Forms.Panel()
        Me.egendaDadosDaFactura = New System.Windows.Forms.Label()
        Me.contentorRodape = New System.Windows.Forms.Panel()
        Me.textoMotivo = New System.Windows.Forms.ComboBox()
        Me.grupoMotivo = New System.Windows.Forms.Label()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.selectorPgmtoDinheiro = New System.Windows.Forms.RadioButton()
        Me.contentorCabecalho = New System.Windows.Forms.Panel()
        Me.legendaActividade = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.legendaNumeroFactura = New System.Windows.Forms.Label()
        Me.legendaNomeCliente = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.contentorCasa.SuspendLayout()
        Me.contentorSala.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorNota.SuspendLayout()
        Me.contentorNotaTabela.SuspendLayout()
        Me.rodape7.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.rodape8.SuspendLayout()
        Me.rodape9.SuspendLayout()
        Me.rodape10.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorNotaRodape.SuspendLayout()
        Me.contentorNotaCabecalho.SuspendLayout()
        Me.ContentorFactura.SuspendLayout()
        Me.contentorFacturaTabela.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.rodape5.SuspendLayout()
        CType(Me.tabelaFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorFacturaRodape.SuspendLayout()
        Me.contentorFacturaCabecalho.SuspendLayout()
        Me.contentorRodape.SuspendLayout()
        Me.contentorCabecalho.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorCasa
        '
        Me.contentorCasa.Controls.Add(Me.contentorSala)
        Me.contentorCasa.Controls.Add(Me.contentorRodape)
        Me.contentorCasa.Controls.Add(Me.contentorCabecalho)
        Me.contentorCasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCasa.Location = New System.Drawing.Point(0, 0)
        Me.contentorCasa.Name = "contentorCasa"
        Me.contentorCasa.Size = New System.Drawing.Size(875, 539)
        Me.contentorCasa.TabIndex = 0
        '
        'contentorSala
        '
        Me.contentorSala.Controls.Add(Me.Panel3)
        Me.contentorSala.Controls.Add(Me.contentorNota)
        Me.contentorSala.Controls.Add(Me.ContentorFactura)
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 32)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(875, 456)
        Me.contentorSala.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(409, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(79, 456)
        Me.Panel3.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(18, 120)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(38, 25)
        Me.Button2.TabIndex = 266
        Me.Button2.Text = "<<"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Blue
        Me.Button3.Location = New System.Drawing.Point(18, 90)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(38, 25)
        Me.Button3.TabIndex = 265
        Me.Button3.Text = ">>"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Green
        Me.Button5.Location = New System.Drawing.Point(18, 57)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(38, 25)
        Me.Button5.TabIndex = 263
        Me.Button5.Text = "<"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Green
        Me.Button4.Location = New System.Drawing.Point(18, 25)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(38, 25)
        Me.Button4.TabIndex = 262
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'contentorNota
        '
        Me.contentorNota.BackColor = System.Drawing.Color.White
        Me.contentorNota.Controls.Add(Me.contentorNotaTabela)
        Me.contentorNota.Controls.Add(Me.contentorNotaRodape)
        Me.contentorNota.Controls.Add(Me.contentorNotaCabecalho)
        Me.contentorNota.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorNota.Location = New System.Drawing.Point(488, 0)
        Me.contentorNota.Name = "contentorNota"
        Me.contentorNota.Size = New System.Drawing.Size(387, 456)
        Me.contentorNota.TabIndex = 2
        '
        'contentorNotaTabela
        '
        Me.contentorNotaTabela.Controls.Add(Me.rodape7)
        Me.contentorNotaTabela.Controls.Add(Me.Rodape6)
        Me.contentorNotaTabela.Controls.Add(Me.rodape8)
        Me.contentorNotaTabela.Controls.Add(Me.rodape9)
        Me.contentorNotaTabela.Controls.Add(Me.rodape10)
        Me.contentorNotaTabela.Controls.Add(Me.tabelaProdutos)
        Me.contentorNotaTabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorNotaTabela.Location = New System.Drawing.Point(0, 25)
        Me.contentorNotaTabela.Name = "contentorNotaTabela"
        Me.contentorNotaTabela.Size = New System.Drawing.Size(387, 394)
        Me.contentorNotaTabela.TabIndex = 4
        '
        'rodape7
        '
        Me.rodape7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeFormaDePagamento})
        Me.rodape7.Location = New System.Drawing.Point(0, 284)
        Me.rodape7.Name = "rodape7"
        Me.rodape7.Size = New System.Drawing.Size(387, 22)
        Me.rodape7.TabIndex = 265
        Me.rodape7.Text = "StatusStrip6"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(123, 17)
        Me.ToolStripStatusLabel2.Text = "Forma de pagamento: "
        '
        'rodapeFormaDePagamento
        '
        Me.rodapeFormaDePagamento.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFormaDePagamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeFormaDePagamento.Name = "rodapeFormaDePagamento"
        Me.rodapeFormaDePagamento.Size = New System.Drawing.Size(28, 17)
        Me.rodapeFormaDePagamento.Text = "Vazio"
        '
        'Rodape6
        '
        Me.Rodape6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel1, Me.rodapeVendaOrigem, Me.ToolStripStatusLabel48, Me.rodapeTotalGeralDebitoOuCreditoNC})
        Me.Rodape6.Location = New System.Drawing.Point(0, 306)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(387, 22)
        Me.Rodape6.TabIndex = 264
        Me.Rodape6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel38
        '
        Me.ToolStripStatusLabel38.Name = "ToolStripStatusLabel38"
        Me.ToolStripStatusLabel38.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel38.Text = "  IdTipoDoc:"
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel46
        '
        Me.ToolStripStatusLabel46.Name = "ToolStripStatusLabel46"
        Me.ToolStripStatusLabel46.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel46.Text = " IdSérie:"
        '
        'rodapeCodigoSerie
        '
        Me.rodapeCodigoSerie.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoSerie.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoSerie.Name = "rodapeCodigoSerie"
        Me.rodapeCodigoSerie.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoSerie.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(84, 17)
        Me.ToolStripStatusLabel1.Text = "VendaOrigem: "
        '
        'rodapeVendaOrigem
        '
        Me.rodapeVendaOrigem.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVendaOrigem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeVendaOrigem.Name = "rodapeVendaOrigem"
        Me.rodapeVendaOrigem.Size = New System.Drawing.Size(34, 17)
        Me.rodapeVendaOrigem.Text = "Vazio"
        '
        'ToolStripStatusLabel48
        '
        Me.ToolStripStatusLabel48.Name = "ToolStripStatusLabel48"
        Me.ToolStripStatusLabel48.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel48.Text = "Déb/Créd: "
        '
        'rodapeTotalGeralDebitoOuCreditoNC
        '
        Me.rodapeTotalGeralDebitoOuCreditoNC.BackColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralDebitoOuCreditoNC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDebitoOuCreditoNC.ForeColor = System.Drawing.Color.White
        Me.rodapeTotalGeralDebitoOuCreditoNC.Name = "rodapeTotalGeralDebitoOuCreditoNC"
        Me.rodapeTotalGeralDebitoOuCreditoNC.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalGeralDebitoOuCreditoNC.Text = "0"
        '
        'rodape8
        '
        Me.rodape8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel22, Me.rodapeTotalGeralaPagar})
        Me.rodape8.Location = New System.Drawing.Point(0, 328)
        Me.rodape8.Name = "rodape8"
        Me.rodape8.Size = New System.Drawing.Size(387, 22)
        Me.rodape8.TabIndex = 257
        Me.rodape8.Text = "StatusStrip8"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel22.Text = "À pagar:"
        '
        'rodapeTotalGeralaPagar
        '
        Me.rodapeTotalGeralaPagar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagar.Name = "rodapeTotalGeralaPagar"
        Me.rodapeTotalGeralaPagar.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalGeralaPagar.Text = "0"
        '
        'rodape9
        '
        Me.rodape9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel21, Me.rodapeTotalDeItensdaNota, Me.ToolStripStatusLabel47, Me.rodapeTotalGeralBrutoNC, Me.ToolStripStatusLabel20, Me.rodapeCMV, Me.ToolStripStatusLabel28, Me.rodapeEhVendaPadrao})
        Me.rodape9.Location = New System.Drawing.Point(0, 350)
        Me.rodape9.Name = "rodape9"
        Me.rodape9.Size = New System.Drawing.Size(387, 22)
        Me.rodape9.TabIndex = 256
        Me.rodape9.Text = "StatusStrip7"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel21.Text = "Itens:"
        '
        'rodapeTotalDeItensdaNota
        '
        Me.rodapeTotalDeItensdaNota.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalDeItensdaNota.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalDeItensdaNota.Name = "rodapeTotalDeItensdaNota"
        Me.rodapeTotalDeItensdaNota.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalDeItensdaNota.Text = "0"
        '
        'ToolStripStatusLabel47
        '
        Me.ToolStripStatusLabel47.Name = "ToolStripStatusLabel47"
        Me.ToolStripStatusLabel47.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel47.Text = "P. T:"
        '
        'rodapeTotalGeralBrutoNC
        '
        Me.rodapeTotalGeralBrutoNC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralBrutoNC.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalGeralBrutoNC.Name = "rodapeTotalGeralBrutoNC"
        Me.rodapeTotalGeralBrutoNC.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalGeralBrutoNC.Text = "0"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel20.Text = "CMV:"
        '
        'rodapeCMV
        '
        Me.rodapeCMV.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCMV.ForeColor = System.Drawing.Color.Green
        Me.rodapeCMV.Name = "rodapeCMV"
        Me.rodapeCMV.Size = New System.Drawing.Size(13, 17)
        Me.rodapeCMV.Text = "0"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel28.Text = "NC Padrão: "
        '
        'rodapeEhVendaPadrao
        '
        Me.rodapeEhVendaPadrao.Name = "rodapeEhVendaPadrao"
        Me.rodapeEhVendaPadrao.Size = New System.Drawing.Size(33, 17)
        Me.rodapeEhVendaPadrao.Text = "False"
        '
        'rodape10
        '
        Me.rodape10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel6, Me.rodapeTotalGeralDescontoComercialNC, Me.ToolStripStatusLabel30, Me.rodapeTotalGeralComDescComercial, Me.ToolStripStatusLabel10, Me.rodapeTotalGeralIvaNC, Me.ToolStripStatusLabel19, Me.rodapeTotalGeralComIva, Me.ToolStripStatusLabel18, Me.rodapeDescontoFinanceiroDaNota, Me.ToolStripStatusLabel16, Me.rodapeValorTributavel})
        Me.rodape10.Location = New System.Drawing.Point(0, 372)
        Me.rodape10.Name = "rodape10"
        Me.rodape10.Size = New System.Drawing.Size(387, 22)
        Me.rodape10.TabIndex = 255
        Me.rodape10.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(58, 17)
        Me.ToolStripStatusLabel6.Text = "Desc.com:"
        '
        'rodapeTotalGeralDescontoComercialNC
        '
        Me.rodapeTotalGeralDescontoComercialNC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoComercialNC.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoComercialNC.Name = "rodapeTotalGeralDescontoComercialNC"
        Me.rodapeTotalGeralDescontoComercialNC.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalGeralDescontoComercialNC.Text = "0"
        '
        'ToolStripStatusLabel30
        '
        Me.ToolStripStatusLabel30.Name = "ToolStripStatusLabel30"
        Me.ToolStripStatusLabel30.Size = New System.Drawing.Size(97, 17)
        Me.ToolStripStatusLabel30.Text = "P. T c/Desc+Com.:"
        '
        'rodapeTotalGeralComDescComercial
        '
        Me.rodapeTotalGeralComDescComercial.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComDescComercial.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralComDescComercial.Name = "rodapeTotalGeralComDescComercial"
        Me.rodapeTotalGeralComDescComercial.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalGeralComDescComercial.Text = "0"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel10.Text = "IVA:"
        '
        'rodapeTotalGeralIvaNC
        '
        Me.rodapeTotalGeralIvaNC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralIvaNC.Name = "rodapeTotalGeralIvaNC"
        Me.rodapeTotalGeralIvaNC.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalGeralIvaNC.Text = "0"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel19.Text = "P.T+IVA: "
        '
        'rodapeTotalGeralComIva
        '
        Me.rodapeTotalGeralComIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComIva.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralComIva.Name = "rodapeTotalGeralComIva"
        Me.rodapeTotalGeralComIva.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalGeralComIva.Text = "0"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel18.Text = "Desc. Fin:"
        '
        'rodapeDescontoFinanceiroDaNota
        '
        Me.rodapeDescontoFinanceiroDaNota.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoFinanceiroDaNota.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontoFinanceiroDaNota.Name = "rodapeDescontoFinanceiroDaNota"
        Me.rodapeDescontoFinanceiroDaNota.Size = New System.Drawing.Size(13, 17)
        Me.rodapeDescontoFinanceiroDaNota.Text = "0"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel16.Text = "Tributável:"
        '
        'rodapeValorTributavel
        '
        Me.rodapeValorTributavel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTributavel.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorTributavel.Name = "rodapeValorTributavel"
        Me.rodapeValorTributavel.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorTributavel.Text = "0"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle32
        Me.tabelaProdutos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.White
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.tabelaProdutos.ColumnHeadersHeight = 16
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column16, Me.Column10, Me.Column14, Me.Column15, Me.Column12, Me.Column1, Me.Column13, Me.Column2, Me.Column4})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle1
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(387, 394)
        Me.tabelaProdutos.TabIndex = 114
        '
        'Column9
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column9.FillWeight = 60.32064!
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        Me.Column9.Width = 43
        '
        'Column11
        '
        Me.Column11.FillWeight = 158.4104!
        Me.Column11.HeaderText = "DESIGNAÇÃO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 103
        '
        'Column16
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column16.FillWeight = 73.82763!
        Me.Column16.HeaderText = "P. U"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Width = 50
        '
        'Column10
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column10.FillWeight = 90.32474!
        Me.Column10.HeaderText = "Desc"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 57
        '
        'Column14
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column14.HeaderText = "PU+Desc"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Visible = False
        Me.Column14.Width = 78
        '
        'Column15
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column15.FillWeight = 79.66442!
        Me.Column15.HeaderText = "IVA"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Width = 48
        '
        'Column12
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column12.HeaderText = "P. UN"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Visible = False
        Me.Column12.Width = 59
        '
        'Column1
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column1.FillWeight = 101.8521!
        Me.Column1.HeaderText = "QTDE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 58
        '
        'Column13
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle34
        Me.Column13.FillWeight = 135.6001!
        Me.Column13.HeaderText = "P. TOTAL"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 75
        '
        'Column2
        '
        Me.Column2.HeaderText = "Côd."
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 55
        '
        'Column4
        '
        Me.Column4.HeaderText = "LOTEAMTO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Visible = False
        Me.Column4.Width = 87
        '
        'contentorNotaRodape
        '
        Me.contentorNotaRodape.BackColor = System.Drawing.Color.White
        Me.contentorNotaRodape.Controls.Add(Me.Label5)
        Me.contentorNotaRodape.Controls.Add(Me.legendaTotalDaNota)
        Me.contentorNotaRodape.Controls.Add(Me.textoDescontoFinanceiro)
        Me.contentorNotaRodape.Controls.Add(Me.Label1)
        Me.contentorNotaRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorNotaRodape.Location = New System.Drawing.Point(0, 419)
        Me.contentorNotaRodape.Name = "contentorNotaRodape"
        Me.contentorNotaRodape.Size = New System.Drawing.Size(387, 37)
        Me.contentorNotaRodape.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(172, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 37)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "TOTAL DA NOTA:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalDaNota
        '
        Me.legendaTotalDaNota.BackColor = System.Drawing.Color.Gainsboro
        Me.legendaTotalDaNota.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaTotalDaNota.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalDaNota.Location = New System.Drawing.Point(272, 0)
        Me.legendaTotalDaNota.Name = "legendaTotalDaNota"
        Me.legendaTotalDaNota.Size = New System.Drawing.Size(115, 37)
        Me.legendaTotalDaNota.TabIndex = 7
        Me.legendaTotalDaNota.Text = "----"
        Me.legendaTotalDaNota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDescontoFinanceiro
        '
        Me.textoDescontoFinanceiro.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescontoFinanceiro.Location = New System.Drawing.Point(71, 7)
        Me.textoDescontoFinanceiro.Name = "textoDescontoFinanceiro"
        Me.textoDescontoFinanceiro.Size = New System.Drawing.Size(90, 22)
        Me.textoDescontoFinanceiro.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 37)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Desconto:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorNotaCabecalho
        '
        Me.contentorNotaCabecalho.Controls.Add(Me.legendaDadosDaNC)
        Me.contentorNotaCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorNotaCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.contentorNotaCabecalho.Name = "contentorNotaCabecalho"
        Me.contentorNotaCabecalho.Size = New System.Drawing.Size(387, 25)
        Me.contentorNotaCabecalho.TabIndex = 2
        '
        'legendaDadosDaNC
        '
        Me.legendaDadosDaNC.BackColor = System.Drawing.Color.Transparent
        Me.legendaDadosDaNC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaDadosDaNC.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDadosDaNC.Location = New System.Drawing.Point(0, 0)
        Me.legendaDadosDaNC.Name = "legendaDadosDaNC"
        Me.legendaDadosDaNC.Size = New System.Drawing.Size(387, 25)
        Me.legendaDadosDaNC.TabIndex = 268
        Me.legendaDadosDaNC.Text = "DADOS DA NOTA DE CRÉDITO"
        Me.legendaDadosDaNC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContentorFactura
        '
        Me.ContentorFactura.BackColor = System.Drawing.Color.White
        Me.ContentorFactura.Controls.Add(Me.contentorFacturaTabela)
        Me.ContentorFactura.Controls.Add(Me.contentorFacturaRodape)
        Me.ContentorFactura.Controls.Add(Me.contentorFacturaCabecalho)
        Me.ContentorFactura.Dock = System.Windows.Forms.DockStyle.Left
        Me.ContentorFactura.Location = New System.Drawing.Point(0, 0)
        Me.ContentorFactura.Name = "ContentorFactura"
        Me.ContentorFactura.Size = New System.Drawing.Size(409, 456)
        Me.ContentorFactura.TabIndex = 1
        '
        'contentorFacturaTabela
        '
        Me.contentorFacturaTabela.Controls.Add(Me.StatusStrip1)
        Me.contentorFacturaTabela.Controls.Add(Me.rodape1)
        Me.contentorFacturaTabela.Controls.Add(Me.rodape2)
        Me.contentorFacturaTabela.Controls.Add(Me.rodape3)
        Me.contentorFacturaTabela.Controls.Add(Me.rodape4)
        Me.contentorFacturaTabela.Controls.Add(Me.rodape5)
        Me.contentorFacturaTabela.Controls.Add(Me.tabelaFactura)
        Me.contentorFacturaTabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorFacturaTabela.Location = New System.Drawing.Point(0, 25)
        Me.contentorFacturaTabela.Name = "contentorFacturaTabela"
        Me.contentorFacturaTabela.Size = New System.Drawing.Size(409, 394)
        Me.contentorFacturaTabela.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel41, Me.rodapeActividade})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 262)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(409, 22)
        Me.StatusStrip1.TabIndex = 270
        Me.StatusStrip1.Text = "StatusStrip5"
        '
        'ToolStripStatusLabel41
        '
        Me.ToolStripStatusLabel41.Name = "ToolStripStatusLabel41"
        Me.ToolStripStatusLabel41.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel41.Text = "Actividade:"
        '
        'rodapeActividade
        '
        Me.rodapeActividade.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeActividade.ForeColor = System.Drawing.Color.Green
        Me.rodapeActividade.Name = "rodapeActividade"
        Me.rodapeActividade.Size = New System.Drawing.Size(34, 17)
        Me.rodapeActividade.Text = "Vazio"
        '
        'rodape1
        '
        Me.rodape1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel17, Me.ToolStripStatusLabel7, Me.rodapeDescontoFinanceiroTotal, Me.ToolStripStatusLabel13, Me.rodapeDescontoFinanceiroDevolvido, Me.ToolStripStatusLabel15, Me.rodapeDescontoFinanceiroDisponivel})
        Me.rodape1.Location = New System.Drawing.Point(0, 284)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(409, 22)
        Me.rodape1.TabIndex = 269
        Me.rodape1.Text = "StatusStrip5"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel17.Text = "DESC. FIN>>"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel7.Text = "Total:"
        '
        'rodapeDescontoFinanceiroTotal
        '
        Me.rodapeDescontoFinanceiroTotal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoFinanceiroTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontoFinanceiroTotal.Name = "rodapeDescontoFinanceiroTotal"
        Me.rodapeDescontoFinanceiroTotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDescontoFinanceiroTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel13.Text = "Devolvido:"
        '
        'rodapeDescontoFinanceiroDevolvido
        '
        Me.rodapeDescontoFinanceiroDevolvido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoFinanceiroDevolvido.ForeColor = System.Drawing.Color.Red
        Me.rodapeDescontoFinanceiroDevolvido.Name = "rodapeDescontoFinanceiroDevolvido"
        Me.rodapeDescontoFinanceiroDevolvido.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDescontoFinanceiroDevolvido.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel15.Text = "Disponível:"
        '
        'rodapeDescontoFinanceiroDisponivel
        '
        Me.rodapeDescontoFinanceiroDisponivel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoFinanceiroDisponivel.ForeColor = System.Drawing.Color.Green
        Me.rodapeDescontoFinanceiroDisponivel.Name = "rodapeDescontoFinanceiroDisponivel"
        Me.rodapeDescontoFinanceiroDisponivel.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDescontoFinanceiroDisponivel.Text = "Vazio"
        '
        'rodape2
        '
        Me.rodape2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel12, Me.ToolStripStatusLabel11, Me.rodapeValorVendaTotal, Me.ToolStripStatusLabel5, Me.rodapeValorVendaDevolvido, Me.ToolStripStatusLabel14, Me.rodapeValorVendaDisponivel})
        Me.rodape2.Location = New System.Drawing.Point(0, 306)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(409, 22)
        Me.rodape2.TabIndex = 268
        Me.rodape2.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel12.Text = "T. VENDA>>"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel11.Text = "Total:"
        '
        'rodapeValorVendaTotal
        '
        Me.rodapeValorVendaTotal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorVendaTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorVendaTotal.Name = "rodapeValorVendaTotal"
        Me.rodapeValorVendaTotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeValorVendaTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel5.Text = "Devolvido:"
        '
        'rodapeValorVendaDevolvido
        '
        Me.rodapeValorVendaDevolvido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorVendaDevolvido.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorVendaDevolvido.Name = "rodapeValorVendaDevolvido"
        Me.rodapeValorVendaDevolvido.Size = New System.Drawing.Size(34, 17)
        Me.rodapeValorVendaDevolvido.Text = "Vazio"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel14.Text = "Disponivel:"
        '
        'rodapeValorVendaDisponivel
        '
        Me.rodapeValorVendaDisponivel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorVendaDisponivel.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorVendaDisponivel.Name = "rodapeValorVendaDisponivel"
        Me.rodapeValorVendaDisponivel.Size = New System.Drawing.Size(34, 17)
        Me.rodapeValorVendaDisponivel.Text = "Vazio"
        '
        'rodape3
        '
        Me.rodape3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel24, Me.ToolStripStatusLabel25, Me.rodapeValorIVATotal, Me.ToolStripStatusLabel27, Me.rodapeValorIVADevolvido, Me.ToolStripStatusLabel29, Me.rodapeValorIVADisponivel, Me.ToolStripStatusLabel34, Me.rodapeCodigoCliente})
        Me.rodape3.Location = New System.Drawing.Point(0, 328)
        Me.rodape3.Name = "rodape3"
        Me.rodape3.Size = New System.Drawing.Size(409, 22)
        Me.rodape3.TabIndex = 267
        Me.rodape3.Text = "StatusStrip9"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel24.Text = "IVA>>"
        '
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel25.Text = "Total:"
        '
        'rodapeValorIVATotal
        '
        Me.rodapeValorIVATotal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorIVATotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorIVATotal.Name = "rodapeValorIVATotal"
        Me.rodapeValorIVATotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeValorIVATotal.Text = "Vazio"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel27.Text = "Devolvido:"
        '
        'rodapeValorIVADevolvido
        '
        Me.rodapeValorIVADevolvido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorIVADevolvido.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorIVADevolvido.Name = "rodapeValorIVADevolvido"
        Me.rodapeValorIVADevolvido.Size = New System.Drawing.Size(34, 17)
        Me.rodapeValorIVADevolvido.Text = "Vazio"
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel29.Text = "Disponivel:"
        '
        'rodapeValorIVADisponivel
        '
        Me.rodapeValorIVADisponivel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorIVADisponivel.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorIVADisponivel.Name = "rodapeValorIVADisponivel"
        Me.rodapeValorIVADisponivel.Size = New System.Drawing.Size(34, 17)
        Me.rodapeValorIVADisponivel.Text = "Vazio"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel34.Text = "Cli:"
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.ActiveLinkColor = System.Drawing.Color.Black
        Me.rodapeCodigoCliente.BackColor = System.Drawing.Color.Black
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel32, Me.ToolStripStatusLabel31, Me.rodapeDescontoComercialTotal, Me.ToolStripStatusLabel33, Me.rodapeDescontoComercialDevolvido, Me.ToolStripStatusLabel26, Me.rodapeDescontoComercialDisponivel})
        Me.rodape4.Location = New System.Drawing.Point(0, 350)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(409, 22)
        Me.rodape4.TabIndex = 258
        Me.rodape4.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel32
        '
        Me.ToolStripStatusLabel32.Name = "ToolStripStatusLabel32"
        Me.ToolStripStatusLabel32.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel32.Text = "DESC. COM>>"
        '
        'ToolStripStatusLabel31
        '
        Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
        Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel31.Text = "Total:"
        '
        'rodapeDescontoComercialTotal
        '
        Me.rodapeDescontoComercialTotal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoComercialTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontoComercialTotal.Name = "rodapeDescontoComercialTotal"
        Me.rodapeDescontoComercialTotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDescontoComercialTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel33
        '
        Me.ToolStripStatusLabel33.Name = "ToolStripStatusLabel33"
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel33.Text = "Devolvido:"
        '
        'rodapeDescontoComercialDevolvido
        '
        Me.rodapeDescontoComercialDevolvido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoComercialDevolvido.ForeColor = System.Drawing.Color.Red
        Me.rodapeDescontoComercialDevolvido.Name = "rodapeDescontoComercialDevolvido"
        Me.rodapeDescontoComercialDevolvido.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDescontoComercialDevolvido.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel26.Text = "Desc. Com:"
        '
        'rodapeDescontoComercialDisponivel
        '
        Me.rodapeDescontoComercialDisponivel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoComercialDisponivel.ForeColor = System.Drawing.Color.Green
        Me.rodapeDescontoComercialDisponivel.Name = "rodapeDescontoComercialDisponivel"
        Me.rodapeDescontoComercialDisponivel.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDescontoComercialDisponivel.Text = "Vazio"
        '
        'rodape5
        '
        Me.rodape5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel9, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel8, Me.rodapeCodigoContraVenda, Me.ToolStripStatusLabel3, Me.rodapeCaeAGT, Me.ToolStripStatusLabel23, Me.rodapeTotalItensVendaOriginal, Me.ToolStripStatusLabel4, Me.rodapeTipoDeNotaQuant})
        Me.rodape5.Location = New System.Drawing.Point(0, 372)
        Me.rodape5.Name = "rodape5"
        Me.rodape5.Size = New System.Drawing.Size(409, 22)
        Me.rodape5.TabIndex = 257
        Me.rodape5.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(25, 17)
        Me.ToolStripStatusLabel9.Text = "Cx: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel8.Text = "ContraVenda: "
        '
        'rodapeCodigoContraVenda
        '
        Me.rodapeCodigoContraVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoContraVenda.Name = "rodapeCodigoContraVenda"
        Me.rodapeCodigoContraVenda.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoContraVenda.Text = "xxxx"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel3.Text = "  CAE: "
        '
        'rodapeCaeAGT
        '
        Me.rodapeCaeAGT.Name = "rodapeCaeAGT"
        Me.rodapeCaeAGT.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCaeAGT.Text = "Vazio"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel23.Text = "Itens:"
        '
        'rodapeTotalItensVendaOriginal
        '
        Me.rodapeTotalItensVendaOriginal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalItensVendaOriginal.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalItensVendaOriginal.Name = "rodapeTotalItensVendaOriginal"
        Me.rodapeTotalItensVendaOriginal.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalItensVendaOriginal.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(103, 17)
        Me.ToolStripStatusLabel4.Text = "Tipo (Parcial/Total):"
        '
        'rodapeTipoDeNotaQuant
        '
        Me.rodapeTipoDeNotaQuant.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipoDeNotaQuant.Name = "rodapeTipoDeNotaQuant"
        Me.rodapeTipoDeNotaQuant.Size = New System.Drawing.Size(34, 17)
        Me.rodapeTipoDeNotaQuant.Text = "Vazio"
        '
        'tabelaFactura
        '
        Me.tabelaFactura.AllowUserToAddRows = False
        Me.tabelaFactura.AllowUserToDeleteRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaFactura.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.tabelaFactura.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.tabelaFactura.BackgroundColor = System.Drawing.Color.White
        Me.tabelaFactura.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaFactura.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaFactura.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.tabelaFactura.ColumnHeadersHeight = 16
        Me.tabelaFactura.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaFactura.DefaultCellStyle = DataGridViewCellStyle13
        Me.tabelaFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaFactura.DoubleBuffered = True
        Me.tabelaFactura.EnableHeadersVisualStyles = False
        Me.tabelaFactura.HeaderBgColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabelaFactura.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaFactura.Location = New System.Drawing.Point(0, 0)
        Me.tabelaFactura.Name = "tabelaFactura"
        Me.tabelaFactura.ReadOnly = True
        Me.tabelaFactura.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaFactura.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.tabelaFactura.RowHeadersVisible = False
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaFactura.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.tabelaFactura.RowTemplate.Height = 25
        Me.tabelaFactura.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaFactura.Size = New System.Drawing.Size(409, 394)
        Me.tabelaFactura.TabIndex = 249
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn11.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 43
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "DESIGNAÇÃO"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 103
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn13.HeaderText = "P. U"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 50
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn14.HeaderText = "Desc"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 57
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn15.HeaderText = "PU+Desc"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 78
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn16.HeaderText = "IVA"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 48
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn17.HeaderText = "P. UN"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 59
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn18.HeaderText = "QTDE"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 58
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn19.HeaderText = "P. TOTAL"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 75
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Côd."
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 55
        '
        'contentorFacturaRodape
        '
        Me.contentorFacturaRodape.BackColor = System.Drawing.Color.White
        Me.contentorFacturaRodape.Controls.Add(Me.legendaTotalDaFctura)
        Me.contentorFacturaRodape.Controls.Add(Me.Label2)
        Me.contentorFacturaRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorFacturaRodape.Location = New System.Drawing.Point(0, 419)
        Me.contentorFacturaRodape.Name = "contentorFacturaRodape"
        Me.contentorFacturaRodape.Size = New System.Drawing.Size(409, 37)
        Me.contentorFacturaRodape.TabIndex = 1
        '
        'legendaTotalDaFctura
        '
        Me.legendaTotalDaFctura.BackColor = System.Drawing.Color.Transparent
        Me.legendaTotalDaFctura.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaTotalDaFctura.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalDaFctura.Location = New System.Drawing.Point(72, 0)
        Me.legendaTotalDaFctura.Name = "legendaTotalDaFctura"
        Me.legendaTotalDaFctura.Size = New System.Drawing.Size(337, 37)
        Me.legendaTotalDaFctura.TabIndex = 1
        Me.legendaTotalDaFctura.Text = "----"
        Me.legendaTotalDaFctura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 37)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "TOTAL DA FACTURA:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorFacturaCabecalho
        '
        Me.contentorFacturaCabecalho.Controls.Add(Me.egendaDadosDaFactura)
        Me.contentorFacturaCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorFacturaCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.contentorFacturaCabecalho.Name = "contentorFacturaCabecalho"
        Me.contentorFacturaCabecalho.Size = New System.Drawing.Size(409, 25)
        Me.contentorFacturaCabecalho.TabIndex = 1
        '
        'egendaDadosDaFactura
        '
        Me.egendaDadosDaFactura.BackColor = System.Drawing.Color.Transparent
        Me.egendaDadosDaFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.egendaDadosDaFactura.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.egendaDadosDaFactura.Location = New System.Drawing.Point(0, 0)
        Me.egendaDadosDaFactura.Name = "egendaDadosDaFactura"
        Me.egendaDadosDaFactura.Size = New System.Drawing.Size(409, 25)
        Me.egendaDadosDaFactura.TabIndex = 267
        Me.egendaDadosDaFactura.Text = "DADOS DA FACTURA"
        Me.egendaDadosDaFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorRodape
        '
        Me.contentorRodape.BackColor = System.Drawing.Color.WhiteSmoke
        Me.contentorRodape.Controls.Add(Me.textoMotivo)
        Me.contentorRodape.Controls.Add(Me.grupoMotivo)
        Me.contentorRodape.Controls.Add(Me.botaoCancelar)
        Me.contentorRodape.Controls.Add(Me.botaoGravar)
        Me.contentorRodape.Controls.Add(Me.selectorPgmtoDinheiro)
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 488)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(875, 51)
        Me.contentorRodape.TabIndex = 1
        '
        'textoMotivo
        '
        Me.textoMotivo.BackColor = System.Drawing.SystemColors.Info
        Me.textoMotivo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMotivo.FormattingEnabled = True
        Me.textoMotivo.Items.AddRange(New Object() {"Anulação da factura", "Rectificação da factura", "Ouve erros na emissão do documento", "Os produtos não estão em bom estado", "Outro motivo"})
        Me.textoMotivo.Location = New System.Drawing.Point(253, 10)
        Me.textoMotivo.MaxLength = 49
        Me.textoMotivo.Name = "textoMotivo"
        Me.textoMotivo.Size = New System.Drawing.Size(316, 24)
        Me.textoMotivo.TabIndex = 267
        '
        'grupoMotivo
        '
        Me.grupoMotivo.BackColor = System.Drawing.Color.Transparent
        Me.grupoMotivo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoMotivo.Location = New System.Drawing.Point(127, 10)
        Me.grupoMotivo.Name = "grupoMotivo"
        Me.grupoMotivo.Size = New System.Drawing.Size(120, 25)
        Me.grupoMotivo.TabIndex = 266
        Me.grupoMotivo.Text = "Motivo da emissão:"
        Me.grupoMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelar.Image = CType(resources.GetObject("botaoCancelar.Image"), System.Drawing.Image)
        Me.botaoCancelar.Location = New System.Drawing.Point(691, 10)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(97, 27)
        Me.botaoCancelar.TabIndex = 264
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
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGravar.Image = CType(resources.GetObject("botaoGravar.Image"), System.Drawing.Image)
        Me.botaoGravar.Location = New System.Drawing.Point(599, 10)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(86, 27)
        Me.botaoGravar.TabIndex = 263
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'selectorPgmtoDinheiro
        '
        Me.selectorPgmtoDinheiro.AutoSize = True
        Me.selectorPgmtoDinheiro.Checked = True
        Me.selectorPgmtoDinheiro.Enabled = False
        Me.selectorPgmtoDinheiro.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPgmtoDinheiro.Location = New System.Drawing.Point(12, 17)
        Me.selectorPgmtoDinheiro.Name = "selectorPgmtoDinheiro"
        Me.selectorPgmtoDinheiro.Size = New System.Drawing.Size(99, 20)
        Me.selectorPgmtoDinheiro.TabIndex = 259
        Me.selectorPgmtoDinheiro.TabStop = True
        Me.selectorPgmtoDinheiro.Text = "Em numerário"
        Me.selectorPgmtoDinheiro.UseVisualStyleBackColor = True
        '
        'contentorCabecalho
        '
        Me.contentorCabecalho.BackColor = System.Drawing.Color.White
        Me.contentorCabecalho.Controls.Add(Me.legendaActividade)
        Me.contentorCabecalho.Controls.Add(Me.Label6)
        Me.contentorCabecalho.Controls.Add(Me.legendaNumeroFactura)
        Me.contentorCabecalho.Controls.Add(Me.legendaNomeCliente)
        Me.contentorCabecalho.Controls.Add(Me.Label3)
        Me.contentorCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.contentorCabecalho.Name = "contentorCabecalho"
        Me.contentorCabecalho.Size = New System.Drawing.Size(875, 32)
        Me.contentorCabecalho.TabIndex = 0
        '
        'legendaActividade
        '
        Me.legendaActividade.BackColor = System.Drawing.Color.Transparent
        Me.legendaActividade.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaActividade.Location = New System.Drawing.Point(352, 5)
        Me.legendaActividade.Name = "legendaActividade"
        Me.legendaActividade.Size = New System.Drawing.Size(248, 21)
        Me.legendaActividade.TabIndex = 267
        Me.legendaActividade.Text = "Actividade (VENDA/PS)"
        Me.legendaActividade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(624, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 32)
        Me.Label6.TabIndex = 272
        Me.Label6.Text = "FACTURA:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNumeroFactura
        '
        Me.legendaNumeroFactura.BackColor = System.Drawing.Color.Transparent
        Me.legendaNumeroFactura.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaNumeroFactura.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNumeroFactura.ForeColor = System.Drawing.Color.Blue
        Me.legendaNumeroFactura.Location = New System.Drawing.Point(701, 0)
        Me.legendaNumeroFactura.Name = "legendaNumeroFactura"
        Me.legendaNumeroFactura.Size = New System.Drawing.Size(174, 32)
        Me.legendaNumeroFactura.TabIndex = 271
        Me.legendaNumeroFactura.Text = "----"
        Me.legendaNumeroFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNomeCliente
        '
        Me.legendaNomeCliente.BackColor = System.Drawing.Color.Transparent
        Me.legendaNomeCliente.Dock = System.Windows.Forms.DockStyle.Left
        Me.legendaNomeCliente.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeCliente.Location = New System.Drawing.Point(64, 0)
        Me.legendaNomeCliente.Name = "legendaNomeCliente"
        Me.legendaNomeCliente.Size = New System.Drawing.Size(275, 32)
        Me.legendaNomeCliente.TabIndex = 270
        Me.legendaNomeCliente.Text = "----"
        Me.legendaNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 32)
        Me.Label3.TabIndex = 269
        Me.Label3.Text = "CLIENTE:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "DeleteA24.png")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CodigoDeBarrasA24.png")
        Me.ImageList1.Images.SetKeyName(1, "SacolaA24.png")
        Me.ImageList1.Images.SetKeyName(2, "PessoaC128.png")
        Me.ImageList1.Images.SetKeyName(3, "PessoaA128.png")
        '
        'FrmNotaCredito10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 539)
        Me.ControlBox = False
        Me.Controls.Add(Me.contentorCasa)
        Me.Name = "FrmNotaCredito10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Emissão de Nota de Crédito"
        Me.contentorCasa.ResumeLayout(False)
        Me.contentorSala.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorNota.ResumeLayout(False)
        Me.contentorNotaTabela.ResumeLayout(False)
        Me.contentorNotaTabela.PerformLayout()
        Me.rodape7.ResumeLayout(False)
        Me.rodape7.PerformLayout()
        Me.Rodape6.ResumeLayout(False)
        Me.Rodape6.PerformLayout()
        Me.rodape8.ResumeLayout(False)
        Me.rodape8.PerformLayout()
        Me.rodape9.ResumeLayout(False)
        Me.rodape9.PerformLayout()
        Me.rodape10.ResumeLayout(False)
        Me.rodape10.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorNotaRodape.ResumeLayout(False)
        Me.contentorNotaRodape.PerformLayout()
        Me.contentorNotaCabecalho.ResumeLayout(False)
        Me.ContentorFactura.ResumeLayout(False)
        Me.contentorFacturaTabela.ResumeLayout(False)
        Me.contentorFacturaTabela.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.rodape5.ResumeLayout(False)
        Me.rodape5.PerformLayout()
        CType(Me.tabelaFactura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorFacturaRodape.ResumeLayout(False)
        Me.contentorFacturaCabecalho.ResumeLayout(False)
        Me.contentorRodape.ResumeLayout(False)
        Me.contentorRodape.PerformLayout()
        Me.contentorCabecalho.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
