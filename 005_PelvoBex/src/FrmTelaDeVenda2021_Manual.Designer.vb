Partial Class FrmTelaDeVenda2021_Manual
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTelaDeVenda2021_Manual))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorCentroCentro = New System.Windows.Forms.Panel()
        Me.Rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalDeItens = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralCMV = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel47 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralSemDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel36 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDescontoComercial = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralTributavel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel48 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel50 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDescontoFinanceiro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel60 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorAdiantado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel59 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalFinal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorPrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel44 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefoneCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel43 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIFCli = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVolumeCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel32 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel33 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoClienteDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RodapeEnderecoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape7 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel51 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel52 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeContaFormaPagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoForma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel58 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDebitoOuCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoOrigem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSerieSIge = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel61 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFormasDePagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDocumentoManualEmDia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel35 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCAE = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoDaVendaAberta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroPrestacoes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataRegisto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemAdicionarProduto = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorCentroDireito = New System.Windows.Forms.Panel()
        Me.contentorDireitaCentro = New System.Windows.Forms.Panel()
        Me.legendaValidaPagamento = New System.Windows.Forms.Label()
        Me.contentorDireitaRodape = New System.Windows.Forms.Panel()
        Me.contentorDireitoTopo = New System.Windows.Forms.Panel()
        Me.contentorPagamentoCaixa = New System.Windows.Forms.Panel()
        Me.textoValorCaixa = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PanelMultiplosPagamentos = New System.Windows.Forms.Panel()
        Me.TabelaPagamentos2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelEsquerdaFormasPagamento = New System.Windows.Forms.Panel()
        Me.ComboFormaDePagamento = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaPrecoFinal2 = New System.Windows.Forms.Label()
        Me.contentorCentroEquerda = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.contentorRodape = New System.Windows.Forms.Panel()
        Me.selectorNaoVerFactura = New System.Windows.Forms.CheckBox()
        Me.selectorPersonalizarEndereco = New System.Windows.Forms.CheckBox()
        Me.validacaoCampoDesconto = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.botaoAnular = New System.Windows.Forms.Button()
        Me.botaoConfirmarSo = New System.Windows.Forms.Button()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.textoDesconto = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.legendaValidaDataManualidade = New System.Windows.Forms.Label()
        Me.levendaValidaDataVenda = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.textoHoraCompletaVendaManual = New System.Windows.Forms.MaskedTextBox()
        Me.rodapeApelido = New System.Windows.Forms.Label()
        Me.botaoBuscarCliente = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.textoNumeracao = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.textoSerie = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.legendaDescontoFinanceiro = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.legendaTotalComIva = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.legendaIvaTotal = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.legendaTotalComDescComercial = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.legendaDescontoComercial = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.legendaPrecoTotal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ContentorPrincipalPrecosTotais = New System.Windows.Forms.Panel()
        Me.legendaValidaDocumento = New System.Windows.Forms.Label()
        Me.textoDataEnvioDaMercadoria = New System.Windows.Forms.DateTimePicker()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.comboCodigoTipoDocumento = New System.Windows.Forms.ComboBox()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentro.SuspendLayout()
        Me.contentorCentroCentro.SuspendLayout()
        Me.Rodape2.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.Rodape7.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.contentorCentroDireito.SuspendLayout()
        Me.contentorDireitaCentro.SuspendLayout()
        Me.contentorDireitoTopo.SuspendLayout()
        Me.contentorPagamentoCaixa.SuspendLayout()
        Me.PanelMultiplosPagamentos.SuspendLayout()
        CType(Me.TabelaPagamentos2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEsquerdaFormasPagamento.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.contentorCentroEquerda.SuspendLayout()
        Me.contentorRodape.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.contentorTopo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ContentorPrincipalPrecosTotais.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorRodape)
        Me.contentorGeral.Controls.Add(Me.contentorTopo)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1192, 741)
        Me.contentorGeral.TabIndex = 0
        '
        'contentorCentro
        '
        Me.contentorCentro.Controls.Add(Me.contentorCentroCentro)
        Me.contentorCentro.Controls.Add(Me.contentorCentroDireito)
        Me.contentorCentro.Controls.Add(Me.contentorCentroEquerda)
        Me.contentorCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentro.Location = New System.Drawing.Point(0, 233)
        Me.contentorCentro.Name = "contentorCentro"
        Me.contentorCentro.Size = New System.Drawing.Size(1192, 455)
        Me.contentorCentro.TabIndex = 2
        '
        'contentorCentroCentro
        '
        Me.contentorCentroCentro.Controls.Add(Me.Rodape2)
        Me.contentorCentroCentro.Controls.Add(Me.Rodape6)
        Me.contentorCentroCentro.Controls.Add(Me.Rodape7)
        Me.contentorCentroCentro.Controls.Add(Me.Rodape5)
        Me.contentorCentroCentro.Controls.Add(Me.tabelaProdutos)
        Me.contentorCentroCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentroCentro.Location = New System.Drawing.Point(97, 0)
        Me.contentorCentroCentro.Name = "contentorCentroCentro"
        Me.contentorCentroCentro.Size = New System.Drawing.Size(769, 455)
        Me.contentorCentroCentro.TabIndex = 3
        '
        'Rodape2
        '
        Me.Rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel21, Me.rodapeTotalDeItens, Me.ToolStripStatusLabel2, Me.rodapeTotalGeralCMV, Me.ToolStripStatusLabel47, Me.rodapeTotalGeralSemDesconto, Me.ToolStripStatusLabel36, Me.rodapeTotalGeralDescontoComercial, Me.ToolStripStatusLabel1, Me.rodapeTotalGeralTributavel, Me.ToolStripStatusLabel10, Me.rodapeTotalGeralIva, Me.ToolStripStatusLabel48, Me.rodapeTotalComIva, Me.ToolStripStatusLabel50, Me.rodapeTotalGeralDescontoFinanceiro, Me.ToolStripStatusLabel60, Me.rodapeValorAdiantado, Me.ToolStripStatusLabel59, Me.rodapeTotalFinal, Me.ToolStripStatusLabel18, Me.rodapeValorCaixa, Me.ToolStripStatusLabel19, Me.rodapeValorBanco, Me.ToolStripStatusLabel20, Me.rodapeValorPrazo, Me.ToolStripStatusLabel24, Me.rodapeValorEntregue, Me.ToolStripStatusLabel17, Me.rodapeValorTroco})
        Me.Rodape2.Location = New System.Drawing.Point(0, 367)
        Me.Rodape2.Name = "Rodape2"
        Me.Rodape2.Size = New System.Drawing.Size(769, 22)
        Me.Rodape2.TabIndex = 258
        Me.Rodape2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel21.Text = "Itens: "
        '
        'rodapeTotalDeItens
        '
        Me.rodapeTotalDeItens.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalDeItens.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalDeItens.Name = "rodapeTotalDeItens"
        Me.rodapeTotalDeItens.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalDeItens.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel2.Text = "CMV:"
        '
        'rodapeTotalGeralCMV
        '
        Me.rodapeTotalGeralCMV.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralCMV.Name = "rodapeTotalGeralCMV"
        Me.rodapeTotalGeralCMV.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralCMV.Text = "0"
        '
        'ToolStripStatusLabel47
        '
        Me.ToolStripStatusLabel47.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel47.Name = "ToolStripStatusLabel47"
        Me.ToolStripStatusLabel47.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel47.Text = "P.T.Bruto:"
        '
        'rodapeTotalGeralSemDesconto
        '
        Me.rodapeTotalGeralSemDesconto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralSemDesconto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalGeralSemDesconto.Name = "rodapeTotalGeralSemDesconto"
        Me.rodapeTotalGeralSemDesconto.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralSemDesconto.Text = "0"
        '
        'ToolStripStatusLabel36
        '
        Me.ToolStripStatusLabel36.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel36.Name = "ToolStripStatusLabel36"
        Me.ToolStripStatusLabel36.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel36.Text = "Desc. Com:"
        '
        'rodapeTotalGeralDescontoComercial
        '
        Me.rodapeTotalGeralDescontoComercial.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoComercial.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoComercial.Name = "rodapeTotalGeralDescontoComercial"
        Me.rodapeTotalGeralDescontoComercial.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralDescontoComercial.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel1.Text = "Incidência: "
        '
        'rodapeTotalGeralTributavel
        '
        Me.rodapeTotalGeralTributavel.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralTributavel.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralTributavel.Name = "rodapeTotalGeralTributavel"
        Me.rodapeTotalGeralTributavel.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralTributavel.Text = "0"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(21, 17)
        Me.ToolStripStatusLabel10.Text = "IVA:"
        '
        'rodapeTotalGeralIva
        '
        Me.rodapeTotalGeralIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralIva.Name = "rodapeTotalGeralIva"
        Me.rodapeTotalGeralIva.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralIva.Text = "0"
        '
        'ToolStripStatusLabel48
        '
        Me.ToolStripStatusLabel48.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel48.Name = "ToolStripStatusLabel48"
        Me.ToolStripStatusLabel48.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel48.Text = "PT c/ IVA:"
        '
        'rodapeTotalComIva
        '
        Me.rodapeTotalComIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalComIva.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalComIva.Name = "rodapeTotalComIva"
        Me.rodapeTotalComIva.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalComIva.Text = "0"
        '
        'ToolStripStatusLabel50
        '
        Me.ToolStripStatusLabel50.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel50.Name = "ToolStripStatusLabel50"
        Me.ToolStripStatusLabel50.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel50.Text = "Desc. Fin:"
        '
        'rodapeTotalGeralDescontoFinanceiro
        '
        Me.rodapeTotalGeralDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoFinanceiro.Name = "rodapeTotalGeralDescontoFinanceiro"
        Me.rodapeTotalGeralDescontoFinanceiro.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel60
        '
        Me.ToolStripStatusLabel60.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel60.Name = "ToolStripStatusLabel60"
        Me.ToolStripStatusLabel60.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel60.Text = "Dianteira:"
        '
        'rodapeValorAdiantado
        '
        Me.rodapeValorAdiantado.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorAdiantado.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorAdiantado.Name = "rodapeValorAdiantado"
        Me.rodapeValorAdiantado.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorAdiantado.Text = "0"
        '
        'ToolStripStatusLabel59
        '
        Me.ToolStripStatusLabel59.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel59.Name = "ToolStripStatusLabel59"
        Me.ToolStripStatusLabel59.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel59.Text = "À pagar:"
        '
        'rodapeTotalFinal
        '
        Me.rodapeTotalFinal.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalFinal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalFinal.Name = "rodapeTotalFinal"
        Me.rodapeTotalFinal.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalFinal.Text = "0"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel18.Text = "V. Cx: "
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(27, 17)
        Me.rodapeValorCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel19.Text = "V. Banco: "
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(27, 17)
        Me.rodapeValorBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel20.Text = "V. Prazo:"
        '
        'rodapeValorPrazo
        '
        Me.rodapeValorPrazo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorPrazo.Name = "rodapeValorPrazo"
        Me.rodapeValorPrazo.Size = New System.Drawing.Size(27, 17)
        Me.rodapeValorPrazo.Text = "Vazio"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel24.Text = "V. Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Black
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(27, 12)
        Me.rodapeValorEntregue.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(31, 12)
        Me.ToolStripStatusLabel17.Text = "Troco: "
        '
        'rodapeValorTroco
        '
        Me.rodapeValorTroco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTroco.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorTroco.Name = "rodapeValorTroco"
        Me.rodapeValorTroco.Size = New System.Drawing.Size(10, 12)
        Me.rodapeValorTroco.Text = "0"
        '
        'Rodape6
        '
        Me.Rodape6.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel44, Me.rodapeTelefoneCliente, Me.ToolStripStatusLabel43, Me.rodapeNIFCli, Me.ToolStripStatusLabel31, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel32, Me.rodapeCreditoActual, Me.ToolStripStatusLabel33, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel13, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel14, Me.RodapeEnderecoCliente})
        Me.Rodape6.Location = New System.Drawing.Point(0, 389)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(769, 22)
        Me.Rodape6.TabIndex = 257
        Me.Rodape6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel44
        '
        Me.ToolStripStatusLabel44.Name = "ToolStripStatusLabel44"
        Me.ToolStripStatusLabel44.Size = New System.Drawing.Size(19, 17)
        Me.ToolStripStatusLabel44.Text = "Tel:"
        '
        'rodapeTelefoneCliente
        '
        Me.rodapeTelefoneCliente.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTelefoneCliente.Name = "rodapeTelefoneCliente"
        Me.rodapeTelefoneCliente.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTelefoneCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel43
        '
        Me.ToolStripStatusLabel43.Name = "ToolStripStatusLabel43"
        Me.ToolStripStatusLabel43.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel43.Text = "NIF:"
        '
        'rodapeNIFCli
        '
        Me.rodapeNIFCli.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNIFCli.ForeColor = System.Drawing.Color.Red
        Me.rodapeNIFCli.Name = "rodapeNIFCli"
        Me.rodapeNIFCli.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNIFCli.Text = "Vazio"
        '
        'ToolStripStatusLabel31
        '
        Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
        Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel31.Text = "Vol. Créd: "
        '
        'rodapeVolumeCredito
        '
        Me.rodapeVolumeCredito.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVolumeCredito.ForeColor = System.Drawing.Color.Red
        Me.rodapeVolumeCredito.Name = "rodapeVolumeCredito"
        Me.rodapeVolumeCredito.Size = New System.Drawing.Size(10, 17)
        Me.rodapeVolumeCredito.Text = "0"
        '
        'ToolStripStatusLabel32
        '
        Me.ToolStripStatusLabel32.Name = "ToolStripStatusLabel32"
        Me.ToolStripStatusLabel32.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel32.Text = "Créd actual: "
        '
        'rodapeCreditoActual
        '
        Me.rodapeCreditoActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoActual.ForeColor = System.Drawing.Color.Green
        Me.rodapeCreditoActual.Name = "rodapeCreditoActual"
        Me.rodapeCreditoActual.Size = New System.Drawing.Size(11, 17)
        Me.rodapeCreditoActual.Text = "0"
        '
        'ToolStripStatusLabel33
        '
        Me.ToolStripStatusLabel33.Name = "ToolStripStatusLabel33"
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel33.Text = "Créd. Max: "
        '
        'rodapeCreditoClienteDisponivel
        '
        Me.rodapeCreditoClienteDisponivel.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoClienteDisponivel.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCreditoClienteDisponivel.Name = "rodapeCreditoClienteDisponivel"
        Me.rodapeCreditoClienteDisponivel.Size = New System.Drawing.Size(10, 17)
        Me.rodapeCreditoClienteDisponivel.Text = "0"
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
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel14.Text = "Endereço XML: "
        '
        'RodapeEnderecoCliente
        '
        Me.RodapeEnderecoCliente.Name = "RodapeEnderecoCliente"
        Me.RodapeEnderecoCliente.Size = New System.Drawing.Size(27, 17)
        Me.RodapeEnderecoCliente.Text = "Vazio"
        '
        'Rodape7
        '
        Me.Rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel51, Me.ToolStripStatusLabel52, Me.ToolStripStatusLabel16, Me.rodapeContaFormaPagamento, Me.ToolStripStatusLabel25, Me.rodapeCodigoForma, Me.ToolStripStatusLabel58, Me.rodapeTotalGeralDebitoOuCredito, Me.ToolStripStatusLabel5, Me.rodapeCodigoOrigem, Me.ToolStripStatusLabel6, Me.rodapeSerieSIge, Me.ToolStripStatusLabel61, Me.rodapeFormasDePagamento, Me.ToolStripStatusLabel12, Me.rodapeDocumentoManualEmDia})
        Me.Rodape7.Location = New System.Drawing.Point(0, 411)
        Me.Rodape7.Name = "Rodape7"
        Me.Rodape7.Size = New System.Drawing.Size(769, 22)
        Me.Rodape7.TabIndex = 256
        Me.Rodape7.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel51
        '
        Me.ToolStripStatusLabel51.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel51.Name = "ToolStripStatusLabel51"
        Me.ToolStripStatusLabel51.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel51.Text = "F.pgmto OK: "
        '
        'ToolStripStatusLabel52
        '
        Me.ToolStripStatusLabel52.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel52.Name = "ToolStripStatusLabel52"
        Me.ToolStripStatusLabel52.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel52.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel25.Text = "Id:"
        '
        'rodapeCodigoForma
        '
        Me.rodapeCodigoForma.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoForma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeCodigoForma.Name = "rodapeCodigoForma"
        Me.rodapeCodigoForma.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoForma.Text = "Vazio"
        '
        'ToolStripStatusLabel58
        '
        Me.ToolStripStatusLabel58.Name = "ToolStripStatusLabel58"
        Me.ToolStripStatusLabel58.Size = New System.Drawing.Size(92, 17)
        Me.ToolStripStatusLabel58.Text = "Débito/Crédito: "
        '
        'rodapeTotalGeralDebitoOuCredito
        '
        Me.rodapeTotalGeralDebitoOuCredito.BackColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralDebitoOuCredito.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDebitoOuCredito.ForeColor = System.Drawing.Color.White
        Me.rodapeTotalGeralDebitoOuCredito.Name = "rodapeTotalGeralDebitoOuCredito"
        Me.rodapeTotalGeralDebitoOuCredito.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralDebitoOuCredito.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel5.Text = "Origem:"
        '
        'rodapeCodigoOrigem
        '
        Me.rodapeCodigoOrigem.Name = "rodapeCodigoOrigem"
        Me.rodapeCodigoOrigem.Size = New System.Drawing.Size(18, 17)
        Me.rodapeCodigoOrigem.Text = "M"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel6.Text = "SerieSige:"
        '
        'rodapeSerieSIge
        '
        Me.rodapeSerieSIge.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSerieSIge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeSerieSIge.Name = "rodapeSerieSIge"
        Me.rodapeSerieSIge.Size = New System.Drawing.Size(36, 17)
        Me.rodapeSerieSIge.Text = "Vazio"
        '
        'ToolStripStatusLabel61
        '
        Me.ToolStripStatusLabel61.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel61.Name = "ToolStripStatusLabel61"
        Me.ToolStripStatusLabel61.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel61.Text = "Formas de pgmt:"
        '
        'rodapeFormasDePagamento
        '
        Me.rodapeFormasDePagamento.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFormasDePagamento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeFormasDePagamento.Name = "rodapeFormasDePagamento"
        Me.rodapeFormasDePagamento.Size = New System.Drawing.Size(28, 17)
        Me.rodapeFormasDePagamento.Text = "Vazio"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel12.Text = "Doc validado: "
        '
        'rodapeDocumentoManualEmDia
        '
        Me.rodapeDocumentoManualEmDia.BackColor = System.Drawing.Color.Blue
        Me.rodapeDocumentoManualEmDia.ForeColor = System.Drawing.Color.White
        Me.rodapeDocumentoManualEmDia.Name = "rodapeDocumentoManualEmDia"
        Me.rodapeDocumentoManualEmDia.Size = New System.Drawing.Size(33, 17)
        Me.rodapeDocumentoManualEmDia.Text = "False"
        '
        'Rodape5
        '
        Me.Rodape5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel35, Me.rodapeCAE, Me.ToolStripStatusLabel9, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel8, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel4, Me.rodapeCodigoDaVendaAberta, Me.ToolStripStatusLabel26, Me.rodapeNumeroPrestacoes, Me.ToolStripStatusLabel28, Me.rodapePrazo, Me.ToolStripStatusLabel3, Me.legendaTroco, Me.ToolStripStatusLabel7, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel11, Me.rodapeDataRegisto})
        Me.Rodape5.Location = New System.Drawing.Point(0, 433)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Size = New System.Drawing.Size(769, 22)
        Me.Rodape5.TabIndex = 255
        Me.Rodape5.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel35
        '
        Me.ToolStripStatusLabel35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel35.Name = "ToolStripStatusLabel35"
        Me.ToolStripStatusLabel35.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel35.Text = "CAE: "
        '
        'rodapeCAE
        '
        Me.rodapeCAE.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCAE.ForeColor = System.Drawing.Color.Red
        Me.rodapeCAE.Name = "rodapeCAE"
        Me.rodapeCAE.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCAE.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel9.Text = "  Id Cx: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel8.Text = "Id Venda: "
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoFactura.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel4.Text = "IdVenda aberta: "
        '
        'rodapeCodigoDaVendaAberta
        '
        Me.rodapeCodigoDaVendaAberta.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoDaVendaAberta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeCodigoDaVendaAberta.Name = "rodapeCodigoDaVendaAberta"
        Me.rodapeCodigoDaVendaAberta.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoDaVendaAberta.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel26.Text = "Prestacoes: "
        '
        'rodapeNumeroPrestacoes
        '
        Me.rodapeNumeroPrestacoes.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroPrestacoes.Name = "rodapeNumeroPrestacoes"
        Me.rodapeNumeroPrestacoes.Size = New System.Drawing.Size(10, 17)
        Me.rodapeNumeroPrestacoes.Text = "0"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel28.Text = "Prazo: "
        '
        'rodapePrazo
        '
        Me.rodapePrazo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrazo.ForeColor = System.Drawing.Color.Red
        Me.rodapePrazo.Name = "rodapePrazo"
        Me.rodapePrazo.Size = New System.Drawing.Size(10, 17)
        Me.rodapePrazo.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel3.Text = "Troco:"
        '
        'legendaTroco
        '
        Me.legendaTroco.Name = "legendaTroco"
        Me.legendaTroco.Size = New System.Drawing.Size(13, 17)
        Me.legendaTroco.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel7.Text = "Tipo DOc: "
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel11.Text = "Data:"
        '
        'rodapeDataRegisto
        '
        Me.rodapeDataRegisto.Name = "rodapeDataRegisto"
        Me.rodapeDataRegisto.Size = New System.Drawing.Size(35, 17)
        Me.rodapeDataRegisto.Text = "Vazio"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.tabelaProdutos.ColumnHeadersHeight = 30
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column12, Me.Column1, Me.Column13, Me.Column2, Me.Column3, Me.Column4})
        Me.tabelaProdutos.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle13
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(769, 455)
        Me.tabelaProdutos.TabIndex = 113
        '
        'Column9
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO DO PRODUTO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 450
        '
        'Column12
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column12.HeaderText = "PREÇO UNITÁRIO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 150
        '
        'Column1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "QTDE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 50
        '
        'Column13
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column13.HeaderText = "PREÇO TOTAL"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 160
        '
        'Column2
        '
        Me.Column2.HeaderText = "Côdigo"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "EXCLUIR"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 70
        '
        'Column4
        '
        Me.Column4.HeaderText = "LOTEAMENTO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemAdicionarProduto})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(233, 34)
        '
        'itemAdicionarProduto
        '
        Me.itemAdicionarProduto.Image = CType(resources.GetObject("itemAdicionarProduto.Image"), System.Drawing.Image)
        Me.itemAdicionarProduto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemAdicionarProduto.Name = "itemAdicionarProduto"
        Me.itemAdicionarProduto.Size = New System.Drawing.Size(232, 30)
        Me.itemAdicionarProduto.Text = "Adicionar produto"
        '
        'contentorCentroDireito
        '
        Me.contentorCentroDireito.Controls.Add(Me.contentorDireitaCentro)
        Me.contentorCentroDireito.Controls.Add(Me.contentorDireitaRodape)
        Me.contentorCentroDireito.Controls.Add(Me.contentorDireitoTopo)
        Me.contentorCentroDireito.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorCentroDireito.Location = New System.Drawing.Point(866, 0)
        Me.contentorCentroDireito.Name = "contentorCentroDireito"
        Me.contentorCentroDireito.Size = New System.Drawing.Size(326, 455)
        Me.contentorCentroDireito.TabIndex = 2
        '
        'contentorDireitaCentro
        '
        Me.contentorDireitaCentro.Controls.Add(Me.legendaValidaPagamento)
        Me.contentorDireitaCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDireitaCentro.Location = New System.Drawing.Point(0, 221)
        Me.contentorDireitaCentro.Name = "contentorDireitaCentro"
        Me.contentorDireitaCentro.Size = New System.Drawing.Size(326, 212)
        Me.contentorDireitaCentro.TabIndex = 5
        '
        'legendaValidaPagamento
        '
        Me.legendaValidaPagamento.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaPagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaValidaPagamento.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaPagamento.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaPagamento.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidaPagamento.Name = "legendaValidaPagamento"
        Me.legendaValidaPagamento.Size = New System.Drawing.Size(326, 67)
        Me.legendaValidaPagamento.TabIndex = 250
        Me.legendaValidaPagamento.Text = "O Valor não está correcto. Por favor informe o valor correcto"
        Me.legendaValidaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidaPagamento.Visible = False
        '
        'contentorDireitaRodape
        '
        Me.contentorDireitaRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorDireitaRodape.Location = New System.Drawing.Point(0, 433)
        Me.contentorDireitaRodape.Name = "contentorDireitaRodape"
        Me.contentorDireitaRodape.Size = New System.Drawing.Size(326, 22)
        Me.contentorDireitaRodape.TabIndex = 4
        '
        'contentorDireitoTopo
        '
        Me.contentorDireitoTopo.Controls.Add(Me.contentorPagamentoCaixa)
        Me.contentorDireitoTopo.Controls.Add(Me.PanelMultiplosPagamentos)
        Me.contentorDireitoTopo.Controls.Add(Me.PanelEsquerdaFormasPagamento)
        Me.contentorDireitoTopo.Controls.Add(Me.Panel4)
        Me.contentorDireitoTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorDireitoTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorDireitoTopo.Name = "contentorDireitoTopo"
        Me.contentorDireitoTopo.Size = New System.Drawing.Size(326, 221)
        Me.contentorDireitoTopo.TabIndex = 3
        '
        'contentorPagamentoCaixa
        '
        Me.contentorPagamentoCaixa.Controls.Add(Me.textoValorCaixa)
        Me.contentorPagamentoCaixa.Controls.Add(Me.Label29)
        Me.contentorPagamentoCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorPagamentoCaixa.Location = New System.Drawing.Point(0, 138)
        Me.contentorPagamentoCaixa.Name = "contentorPagamentoCaixa"
        Me.contentorPagamentoCaixa.Size = New System.Drawing.Size(326, 72)
        Me.contentorPagamentoCaixa.TabIndex = 9
        '
        'textoValorCaixa
        '
        Me.textoValorCaixa.BackColor = System.Drawing.Color.Transparent
        Me.textoValorCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.textoValorCaixa.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCaixa.ForeColor = System.Drawing.Color.Blue
        Me.textoValorCaixa.Location = New System.Drawing.Point(0, 22)
        Me.textoValorCaixa.Name = "textoValorCaixa"
        Me.textoValorCaixa.Size = New System.Drawing.Size(326, 34)
        Me.textoValorCaixa.TabIndex = 270
        Me.textoValorCaixa.Text = "0,00"
        Me.textoValorCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(326, 22)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "VALOR ENTREGUE:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.Visible = False
        '
        'PanelMultiplosPagamentos
        '
        Me.PanelMultiplosPagamentos.Controls.Add(Me.TabelaPagamentos2)
        Me.PanelMultiplosPagamentos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMultiplosPagamentos.Location = New System.Drawing.Point(0, 83)
        Me.PanelMultiplosPagamentos.Name = "PanelMultiplosPagamentos"
        Me.PanelMultiplosPagamentos.Size = New System.Drawing.Size(326, 55)
        Me.PanelMultiplosPagamentos.TabIndex = 8
        '
        'TabelaPagamentos2
        '
        Me.TabelaPagamentos2.AllowUserToAddRows = False
        Me.TabelaPagamentos2.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabelaPagamentos2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.TabelaPagamentos2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.TabelaPagamentos2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabelaPagamentos2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.TabelaPagamentos2.ColumnHeadersHeight = 16
        Me.TabelaPagamentos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TabelaPagamentos2.DefaultCellStyle = DataGridViewCellStyle10
        Me.TabelaPagamentos2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabelaPagamentos2.DoubleBuffered = True
        Me.TabelaPagamentos2.EnableHeadersVisualStyles = False
        Me.TabelaPagamentos2.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.TabelaPagamentos2.HeaderForeColor = System.Drawing.Color.White
        Me.TabelaPagamentos2.Location = New System.Drawing.Point(0, 0)
        Me.TabelaPagamentos2.Name = "TabelaPagamentos2"
        Me.TabelaPagamentos2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.TabelaPagamentos2.RowHeadersVisible = False
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabelaPagamentos2.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.TabelaPagamentos2.RowTemplate.Height = 24
        Me.TabelaPagamentos2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.TabelaPagamentos2.Size = New System.Drawing.Size(326, 55)
        Me.TabelaPagamentos2.TabIndex = 119
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "DESIGNAÇÃO"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 220
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "VALOR"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn4.HeaderText = "CONTA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'PanelEsquerdaFormasPagamento
        '
        Me.PanelEsquerdaFormasPagamento.Controls.Add(Me.ComboFormaDePagamento)
        Me.PanelEsquerdaFormasPagamento.Controls.Add(Me.Label6)
        Me.PanelEsquerdaFormasPagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaFormasPagamento.Location = New System.Drawing.Point(0, 34)
        Me.PanelEsquerdaFormasPagamento.Name = "PanelEsquerdaFormasPagamento"
        Me.PanelEsquerdaFormasPagamento.Size = New System.Drawing.Size(326, 49)
        Me.PanelEsquerdaFormasPagamento.TabIndex = 7
        '
        'ComboFormaDePagamento
        '
        Me.ComboFormaDePagamento.BackColor = System.Drawing.SystemColors.Info
        Me.ComboFormaDePagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboFormaDePagamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboFormaDePagamento.FormattingEnabled = True
        Me.ComboFormaDePagamento.Location = New System.Drawing.Point(0, 15)
        Me.ComboFormaDePagamento.Name = "ComboFormaDePagamento"
        Me.ComboFormaDePagamento.Size = New System.Drawing.Size(326, 25)
        Me.ComboFormaDePagamento.TabIndex = 251
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(326, 15)
        Me.Label6.TabIndex = 250
        Me.Label6.Text = "MODALIDADES DE PAGAMENTO"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.legendaPrecoFinal2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(326, 34)
        Me.Panel4.TabIndex = 6
        '
        'legendaPrecoFinal2
        '
        Me.legendaPrecoFinal2.BackColor = System.Drawing.Color.Black
        Me.legendaPrecoFinal2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaPrecoFinal2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoFinal2.ForeColor = System.Drawing.Color.White
        Me.legendaPrecoFinal2.Location = New System.Drawing.Point(0, 0)
        Me.legendaPrecoFinal2.Name = "legendaPrecoFinal2"
        Me.legendaPrecoFinal2.Size = New System.Drawing.Size(326, 34)
        Me.legendaPrecoFinal2.TabIndex = 10
        Me.legendaPrecoFinal2.Text = "Preço final"
        Me.legendaPrecoFinal2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorCentroEquerda
        '
        Me.contentorCentroEquerda.Controls.Add(Me.Button1)
        Me.contentorCentroEquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorCentroEquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentroEquerda.Name = "contentorCentroEquerda"
        Me.contentorCentroEquerda.Size = New System.Drawing.Size(97, 455)
        Me.contentorCentroEquerda.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 31)
        Me.Button1.TabIndex = 271
        Me.Button1.Text = "Add"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'contentorRodape
        '
        Me.contentorRodape.Controls.Add(Me.selectorNaoVerFactura)
        Me.contentorRodape.Controls.Add(Me.selectorPersonalizarEndereco)
        Me.contentorRodape.Controls.Add(Me.validacaoCampoDesconto)
        Me.contentorRodape.Controls.Add(Me.Panel1)
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 688)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(1192, 53)
        Me.contentorRodape.TabIndex = 1
        '
        'selectorNaoVerFactura
        '
        Me.selectorNaoVerFactura.AutoSize = True
        Me.selectorNaoVerFactura.Checked = True
        Me.selectorNaoVerFactura.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selectorNaoVerFactura.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorNaoVerFactura.Location = New System.Drawing.Point(363, 16)
        Me.selectorNaoVerFactura.Name = "selectorNaoVerFactura"
        Me.selectorNaoVerFactura.Size = New System.Drawing.Size(233, 21)
        Me.selectorNaoVerFactura.TabIndex = 274
        Me.selectorNaoVerFactura.Text = "Não desejo ver a factura agora"
        Me.selectorNaoVerFactura.UseVisualStyleBackColor = True
        '
        'selectorPersonalizarEndereco
        '
        Me.selectorPersonalizarEndereco.AutoSize = True
        Me.selectorPersonalizarEndereco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPersonalizarEndereco.Location = New System.Drawing.Point(12, 17)
        Me.selectorPersonalizarEndereco.Name = "selectorPersonalizarEndereco"
        Me.selectorPersonalizarEndereco.Size = New System.Drawing.Size(216, 21)
        Me.selectorPersonalizarEndereco.TabIndex = 275
        Me.selectorPersonalizarEndereco.Text = "Editar endereço de descarga"
        Me.selectorPersonalizarEndereco.UseVisualStyleBackColor = True
        '
        'validacaoCampoDesconto
        '
        Me.validacaoCampoDesconto.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validacaoCampoDesconto.ForeColor = System.Drawing.Color.Red
        Me.validacaoCampoDesconto.Location = New System.Drawing.Point(631, 8)
        Me.validacaoCampoDesconto.Name = "validacaoCampoDesconto"
        Me.validacaoCampoDesconto.Size = New System.Drawing.Size(229, 34)
        Me.validacaoCampoDesconto.TabIndex = 251
        Me.validacaoCampoDesconto.Text = "Validação do valor do desconto"
        Me.validacaoCampoDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.validacaoCampoDesconto.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.botaoAnular)
        Me.Panel1.Controls.Add(Me.botaoConfirmarSo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(961, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(231, 53)
        Me.Panel1.TabIndex = 249
        '
        'botaoAnular
        '
        Me.botaoAnular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAnular.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAnular.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAnular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAnular.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAnular.ForeColor = System.Drawing.Color.Red
        Me.botaoAnular.Image = CType(resources.GetObject("botaoAnular.Image"), System.Drawing.Image)
        Me.botaoAnular.Location = New System.Drawing.Point(13, 8)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(99, 35)
        Me.botaoAnular.TabIndex = 276
        Me.botaoAnular.Text = "Cancelar"
        Me.botaoAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAnular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAnular.UseVisualStyleBackColor = True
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
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(118, 8)
        Me.botaoConfirmarSo.Name = "botaoConfirmarSo"
        Me.botaoConfirmarSo.Size = New System.Drawing.Size(103, 34)
        Me.botaoConfirmarSo.TabIndex = 246
        Me.botaoConfirmarSo.Text = "Concluir"
        Me.botaoConfirmarSo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConfirmarSo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoConfirmarSo.UseVisualStyleBackColor = True
        '
        'contentorTopo
        '
        Me.contentorTopo.BackColor = System.Drawing.Color.White
        Me.contentorTopo.Controls.Add(Me.textoDesconto)
        Me.contentorTopo.Controls.Add(Me.Label7)
        Me.contentorTopo.Controls.Add(Me.legendaValidaDataManualidade)
        Me.contentorTopo.Controls.Add(Me.levendaValidaDataVenda)
        Me.contentorTopo.Controls.Add(Me.Label28)
        Me.contentorTopo.Controls.Add(Me.textoHoraCompletaVendaManual)
        Me.contentorTopo.Controls.Add(Me.rodapeApelido)
        Me.contentorTopo.Controls.Add(Me.botaoBuscarCliente)
        Me.contentorTopo.Controls.Add(Me.Label15)
        Me.contentorTopo.Controls.Add(Me.GroupBox1)
        Me.contentorTopo.Controls.Add(Me.Label1)
        Me.contentorTopo.Controls.Add(Me.Panel5)
        Me.contentorTopo.Controls.Add(Me.ContentorPrincipalPrecosTotais)
        Me.contentorTopo.Controls.Add(Me.textoDataEnvioDaMercadoria)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(1192, 233)
        Me.contentorTopo.TabIndex = 0
        '
        'textoDesconto
        '
        Me.textoDesconto.BackColor = System.Drawing.Color.Snow
        Me.textoDesconto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesconto.Location = New System.Drawing.Point(525, 120)
        Me.textoDesconto.Name = "textoDesconto"
        Me.textoDesconto.Size = New System.Drawing.Size(186, 26)
        Me.textoDesconto.TabIndex = 4
        Me.textoDesconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(376, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 26)
        Me.Label7.TabIndex = 269
        Me.Label7.Text = "Desc. Financeiro:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValidaDataManualidade
        '
        Me.legendaValidaDataManualidade.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaDataManualidade.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaDataManualidade.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaDataManualidade.Location = New System.Drawing.Point(719, 90)
        Me.legendaValidaDataManualidade.Name = "legendaValidaDataManualidade"
        Me.legendaValidaDataManualidade.Size = New System.Drawing.Size(141, 27)
        Me.legendaValidaDataManualidade.TabIndex = 284
        Me.legendaValidaDataManualidade.Text = "Nãaaaaao"
        Me.legendaValidaDataManualidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidaDataManualidade.Visible = False
        '
        'levendaValidaDataVenda
        '
        Me.levendaValidaDataVenda.BackColor = System.Drawing.Color.Transparent
        Me.levendaValidaDataVenda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.levendaValidaDataVenda.ForeColor = System.Drawing.Color.Red
        Me.levendaValidaDataVenda.Location = New System.Drawing.Point(719, 54)
        Me.levendaValidaDataVenda.Name = "levendaValidaDataVenda"
        Me.levendaValidaDataVenda.Size = New System.Drawing.Size(97, 27)
        Me.levendaValidaDataVenda.TabIndex = 281
        Me.levendaValidaDataVenda.Text = "Data inválida!"
        Me.levendaValidaDataVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.levendaValidaDataVenda.Visible = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(376, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(143, 27)
        Me.Label28.TabIndex = 279
        Me.Label28.Text = "Hora da venda:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoHoraCompletaVendaManual
        '
        Me.textoHoraCompletaVendaManual.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraCompletaVendaManual.Location = New System.Drawing.Point(525, 54)
        Me.textoHoraCompletaVendaManual.Mask = "00/00/0000 00:00:00"
        Me.textoHoraCompletaVendaManual.Name = "textoHoraCompletaVendaManual"
        Me.textoHoraCompletaVendaManual.Size = New System.Drawing.Size(186, 27)
        Me.textoHoraCompletaVendaManual.TabIndex = 278
        Me.textoHoraCompletaVendaManual.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rodapeApelido
        '
        Me.rodapeApelido.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapeApelido.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelido.ForeColor = System.Drawing.Color.Blue
        Me.rodapeApelido.Location = New System.Drawing.Point(161, 4)
        Me.rodapeApelido.Name = "rodapeApelido"
        Me.rodapeApelido.Size = New System.Drawing.Size(520, 32)
        Me.rodapeApelido.TabIndex = 277
        Me.rodapeApelido.Text = "Nome do cliente"
        Me.rodapeApelido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoBuscarCliente
        '
        Me.botaoBuscarCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoBuscarCliente.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoBuscarCliente.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoBuscarCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoBuscarCliente.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoBuscarCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoBuscarCliente.Image = CType(resources.GetObject("botaoBuscarCliente.Image"), System.Drawing.Image)
        Me.botaoBuscarCliente.Location = New System.Drawing.Point(687, 5)
        Me.botaoBuscarCliente.Name = "botaoBuscarCliente"
        Me.botaoBuscarCliente.Size = New System.Drawing.Size(61, 32)
        Me.botaoBuscarCliente.TabIndex = 276
        Me.botaoBuscarCliente.Text = "..."
        Me.botaoBuscarCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoBuscarCliente.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(376, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(143, 27)
        Me.Label15.TabIndex = 270
        Me.Label15.Text = "Data entraga:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.comboCodigoTipoDocumento)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.textoNumeracao)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.textoSerie)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(349, 103)
        Me.GroupBox1.TabIndex = 265
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Nº do documento:"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(273, 74)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 25)
        Me.Label27.TabIndex = 272
        Me.Label27.Text = "52"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(253, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 25)
        Me.Label26.TabIndex = 271
        Me.Label26.Text = "/"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(163, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 25)
        Me.Label25.TabIndex = 270
        Me.Label25.Text = "2021"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(102, 74)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 25)
        Me.Label24.TabIndex = 269
        Me.Label24.Text = "FT"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(6, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 25)
        Me.Label23.TabIndex = 268
        Me.Label23.Text = "Exemplo:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(6, 43)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(93, 25)
        Me.Label22.TabIndex = 267
        Me.Label22.Text = "Nº. DOC:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(276, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 25)
        Me.Label16.TabIndex = 266
        Me.Label16.Text = "Nº Ordem"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoNumeracao
        '
        Me.textoNumeracao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeracao.Location = New System.Drawing.Point(276, 44)
        Me.textoNumeracao.Name = "textoNumeracao"
        Me.textoNumeracao.Size = New System.Drawing.Size(65, 23)
        Me.textoNumeracao.TabIndex = 265
        Me.textoNumeracao.Text = "52"
        Me.textoNumeracao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(168, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 25)
        Me.Label14.TabIndex = 264
        Me.Label14.Text = "série:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoSerie
        '
        Me.textoSerie.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSerie.Location = New System.Drawing.Point(168, 44)
        Me.textoSerie.Name = "textoSerie"
        Me.textoSerie.Size = New System.Drawing.Size(82, 23)
        Me.textoSerie.TabIndex = 263
        Me.textoSerie.Text = "2021"
        Me.textoSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(256, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 25)
        Me.Label9.TabIndex = 263
        Me.Label9.Text = "/"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(102, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 25)
        Me.Label8.TabIndex = 262
        Me.Label8.Text = "TIPO:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 32)
        Me.Label1.TabIndex = 257
        Me.Label1.Text = "Nome do cliente:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.legendaDescontoFinanceiro)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.legendaTotalComIva)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.legendaIvaTotal)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.legendaTotalComDescComercial)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.legendaDescontoComercial)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.legendaPrecoTotal)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(866, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(326, 164)
        Me.Panel5.TabIndex = 256
        '
        'legendaDescontoFinanceiro
        '
        Me.legendaDescontoFinanceiro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaDescontoFinanceiro.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDescontoFinanceiro.ForeColor = System.Drawing.Color.Black
        Me.legendaDescontoFinanceiro.Location = New System.Drawing.Point(163, 112)
        Me.legendaDescontoFinanceiro.Name = "legendaDescontoFinanceiro"
        Me.legendaDescontoFinanceiro.Size = New System.Drawing.Size(141, 17)
        Me.legendaDescontoFinanceiro.TabIndex = 22
        Me.legendaDescontoFinanceiro.Text = "0"
        Me.legendaDescontoFinanceiro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(9, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(148, 17)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Desc. Financeiro:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaTotalComIva
        '
        Me.legendaTotalComIva.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaTotalComIva.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalComIva.ForeColor = System.Drawing.Color.Black
        Me.legendaTotalComIva.Location = New System.Drawing.Point(163, 92)
        Me.legendaTotalComIva.Name = "legendaTotalComIva"
        Me.legendaTotalComIva.Size = New System.Drawing.Size(141, 17)
        Me.legendaTotalComIva.TabIndex = 20
        Me.legendaTotalComIva.Text = "0"
        Me.legendaTotalComIva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(9, 92)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(148, 17)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Total:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaIvaTotal
        '
        Me.legendaIvaTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaIvaTotal.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIvaTotal.ForeColor = System.Drawing.Color.Black
        Me.legendaIvaTotal.Location = New System.Drawing.Point(163, 71)
        Me.legendaIvaTotal.Name = "legendaIvaTotal"
        Me.legendaIvaTotal.Size = New System.Drawing.Size(141, 17)
        Me.legendaIvaTotal.TabIndex = 18
        Me.legendaIvaTotal.Text = "0"
        Me.legendaIvaTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(9, 71)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(148, 17)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "IVA:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaTotalComDescComercial
        '
        Me.legendaTotalComDescComercial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaTotalComDescComercial.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalComDescComercial.ForeColor = System.Drawing.Color.Black
        Me.legendaTotalComDescComercial.Location = New System.Drawing.Point(163, 51)
        Me.legendaTotalComDescComercial.Name = "legendaTotalComDescComercial"
        Me.legendaTotalComDescComercial.Size = New System.Drawing.Size(141, 17)
        Me.legendaTotalComDescComercial.TabIndex = 16
        Me.legendaTotalComDescComercial.Text = "0"
        Me.legendaTotalComDescComercial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(9, 51)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(148, 17)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "líquido:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaDescontoComercial
        '
        Me.legendaDescontoComercial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaDescontoComercial.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDescontoComercial.ForeColor = System.Drawing.Color.Black
        Me.legendaDescontoComercial.Location = New System.Drawing.Point(163, 31)
        Me.legendaDescontoComercial.Name = "legendaDescontoComercial"
        Me.legendaDescontoComercial.Size = New System.Drawing.Size(141, 17)
        Me.legendaDescontoComercial.TabIndex = 14
        Me.legendaDescontoComercial.Text = "0"
        Me.legendaDescontoComercial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(9, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(148, 17)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Desc. Comercial:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaPrecoTotal
        '
        Me.legendaPrecoTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaPrecoTotal.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoTotal.ForeColor = System.Drawing.Color.Black
        Me.legendaPrecoTotal.Location = New System.Drawing.Point(163, 11)
        Me.legendaPrecoTotal.Name = "legendaPrecoTotal"
        Me.legendaPrecoTotal.Size = New System.Drawing.Size(141, 17)
        Me.legendaPrecoTotal.TabIndex = 12
        Me.legendaPrecoTotal.Text = "0"
        Me.legendaPrecoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "TOTAL:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContentorPrincipalPrecosTotais
        '
        Me.ContentorPrincipalPrecosTotais.BackColor = System.Drawing.Color.Transparent
        Me.ContentorPrincipalPrecosTotais.Controls.Add(Me.legendaValidaDocumento)
        Me.ContentorPrincipalPrecosTotais.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentorPrincipalPrecosTotais.Location = New System.Drawing.Point(0, 164)
        Me.ContentorPrincipalPrecosTotais.Name = "ContentorPrincipalPrecosTotais"
        Me.ContentorPrincipalPrecosTotais.Size = New System.Drawing.Size(1192, 69)
        Me.ContentorPrincipalPrecosTotais.TabIndex = 3
        '
        'legendaValidaDocumento
        '
        Me.legendaValidaDocumento.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaValidaDocumento.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaDocumento.ForeColor = System.Drawing.Color.Black
        Me.legendaValidaDocumento.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidaDocumento.Name = "legendaValidaDocumento"
        Me.legendaValidaDocumento.Size = New System.Drawing.Size(1192, 69)
        Me.legendaValidaDocumento.TabIndex = 281
        Me.legendaValidaDocumento.Text = "..."
        Me.legendaValidaDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoDataEnvioDaMercadoria
        '
        Me.textoDataEnvioDaMercadoria.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataEnvioDaMercadoria.Location = New System.Drawing.Point(525, 87)
        Me.textoDataEnvioDaMercadoria.Name = "textoDataEnvioDaMercadoria"
        Me.textoDataEnvioDaMercadoria.Size = New System.Drawing.Size(186, 27)
        Me.textoDataEnvioDaMercadoria.TabIndex = 245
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
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "DeleteA24.png")
        '
        'comboCodigoTipoDocumento
        '
        Me.comboCodigoTipoDocumento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCodigoTipoDocumento.FormattingEnabled = True
        Me.comboCodigoTipoDocumento.Items.AddRange(New Object() {"FR", "VD"})
        Me.comboCodigoTipoDocumento.Location = New System.Drawing.Point(105, 43)
        Me.comboCodigoTipoDocumento.Name = "comboCodigoTipoDocumento"
        Me.comboCodigoTipoDocumento.Size = New System.Drawing.Size(57, 25)
        Me.comboCodigoTipoDocumento.TabIndex = 260
        '
        'FrmTelaDeVenda2021_Manual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.contentorGeral)
        Me.Name = "FrmTelaDeVenda2021_Manual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "INTEGRAÇÃO DE DOCUMENTOS EMITIDOS MANUALMENTE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentro.ResumeLayout(False)
        Me.contentorCentroCentro.ResumeLayout(False)
        Me.contentorCentroCentro.PerformLayout()
        Me.Rodape2.ResumeLayout(False)
        Me.Rodape2.PerformLayout()
        Me.Rodape6.ResumeLayout(False)
        Me.Rodape6.PerformLayout()
        Me.Rodape7.ResumeLayout(False)
        Me.Rodape7.PerformLayout()
        Me.Rodape5.ResumeLayout(False)
        Me.Rodape5.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.contentorCentroDireito.ResumeLayout(False)
        Me.contentorDireitaCentro.ResumeLayout(False)
        Me.contentorDireitoTopo.ResumeLayout(False)
        Me.contentorPagamentoCaixa.ResumeLayout(False)
        Me.PanelMultiplosPagamentos.ResumeLayout(False)
        CType(Me.TabelaPagamentos2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEsquerdaFormasPagamento.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.contentorCentroEquerda.ResumeLayout(False)
        Me.contentorRodape.ResumeLayout(False)
        Me.contentorRodape.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.contentorTopo.ResumeLayout(False)
        Me.contentorTopo.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ContentorPrincipalPrecosTotais.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
