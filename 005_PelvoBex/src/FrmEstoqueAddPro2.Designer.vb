<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEstoqueAddPro2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEstoqueAddPro2))
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.contentorCentralDados = New System.Windows.Forms.Panel()
        Me.contentorDadosCustos = New System.Windows.Forms.Panel()
        Me.Rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoArbitrario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCriterioPreco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFornecedor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoLote = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoUnidadeGrossista = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeQuantidadeRetalhada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoMinimo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoMedio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoMaximo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDeCompraAntigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaDeLucro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDeVendaAntigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeQuantidadeGrassista = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDeCustoTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDeCustoUnitario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAutoActualizacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeExpira = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDeCompraUnitario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDeCompraTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCustosGerais = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCustoDeArmazem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCustoAdicionalTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCustoAdicionalUnitario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemExcluir = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemAddCusto = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.contentorDadosTopo = New System.Windows.Forms.Panel()
        Me.botaoAddModelo = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.textoCustoDeArmazem = New System.Windows.Forms.TextBox()
        Me.textoQuantidade = New System.Windows.Forms.TextBox()
        Me.textoPrecoCompra = New System.Windows.Forms.TextBox()
        Me.textoNumeroDaFctura = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDataExpiracao = New System.Windows.Forms.DateTimePicker()
        Me.comboUnidades = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comboFornecedor = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.contentorCentralLegendas = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.legendaPrecoDeCustoTotal = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.legendaPrecoDeCustoUnitario = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.legendaCustoAdicionalTotal = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.legendaCustoAdicionalUintario = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.legendaPrecoDeCompraUnitario = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.legendaPrecoDeCompraTotal = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.contentorTopoDesignacao = New System.Windows.Forms.Panel()
        Me.legendaProduto = New System.Windows.Forms.Label()
        Me.contentorTopoProdutos = New System.Windows.Forms.Panel()
        Me.botaoSalvar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoGravar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.contentorCentralDados.SuspendLayout()
        Me.contentorDadosCustos.SuspendLayout()
        Me.Rodape2.SuspendLayout()
        Me.Rodape3.SuspendLayout()
        Me.Rodape4.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.contentorDadosTopo.SuspendLayout()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorCentralLegendas.SuspendLayout()
        Me.contentorTopo.SuspendLayout()
        Me.contentorTopoDesignacao.SuspendLayout()
        Me.contentorTopoProdutos.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorGeral
        '
        Me.contentorGeral.BackColor = System.Drawing.Color.White
        Me.contentorGeral.Controls.Add(Me.contentorCentral)
        Me.contentorGeral.Controls.Add(Me.contentorTopo)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(717, 442)
        Me.contentorGeral.TabIndex = 0
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.contentorCentralDados)
        Me.contentorCentral.Controls.Add(Me.contentorCentralLegendas)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 51)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(717, 391)
        Me.contentorCentral.TabIndex = 2
        '
        'contentorCentralDados
        '
        Me.contentorCentralDados.Controls.Add(Me.contentorDadosCustos)
        Me.contentorCentralDados.Controls.Add(Me.contentorDadosTopo)
        Me.contentorCentralDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentralDados.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralDados.Name = "contentorCentralDados"
        Me.contentorCentralDados.Size = New System.Drawing.Size(524, 391)
        Me.contentorCentralDados.TabIndex = 2
        '
        'contentorDadosCustos
        '
        Me.contentorDadosCustos.Controls.Add(Me.Rodape2)
        Me.contentorDadosCustos.Controls.Add(Me.Rodape3)
        Me.contentorDadosCustos.Controls.Add(Me.Rodape4)
        Me.contentorDadosCustos.Controls.Add(Me.Rodape5)
        Me.contentorDadosCustos.Controls.Add(Me.tabelaProdutos)
        Me.contentorDadosCustos.Controls.Add(Me.Label7)
        Me.contentorDadosCustos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDadosCustos.Location = New System.Drawing.Point(0, 168)
        Me.contentorDadosCustos.Name = "contentorDadosCustos"
        Me.contentorDadosCustos.Size = New System.Drawing.Size(524, 223)
        Me.contentorDadosCustos.TabIndex = 3
        '
        'Rodape2
        '
        Me.Rodape2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.rodapePrecoArbitrario, Me.ToolStripStatusLabel4, Me.rodapeCodigoCriterioPreco, Me.ToolStripStatusLabel3, Me.rodapeCodigoFornecedor, Me.ToolStripStatusLabel2, Me.rodapeCodigoLote, Me.ToolStripStatusLabel1, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel10, Me.rodapeCodigoUnidadeGrossista, Me.ToolStripStatusLabel8, Me.rodapeQuantidadeRetalhada})
        Me.Rodape2.Location = New System.Drawing.Point(0, 135)
        Me.Rodape2.Name = "Rodape2"
        Me.Rodape2.Size = New System.Drawing.Size(524, 22)
        Me.Rodape2.TabIndex = 393
        Me.Rodape2.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel5.Text = "P. Arb:"
        '
        'rodapePrecoArbitrario
        '
        Me.rodapePrecoArbitrario.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoArbitrario.Name = "rodapePrecoArbitrario"
        Me.rodapePrecoArbitrario.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoArbitrario.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel4.Text = "CodCritPreco:"
        '
        'rodapeCodigoCriterioPreco
        '
        Me.rodapeCodigoCriterioPreco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCriterioPreco.Name = "rodapeCodigoCriterioPreco"
        Me.rodapeCodigoCriterioPreco.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCriterioPreco.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel3.Text = " Fornecedor: "
        '
        'rodapeCodigoFornecedor
        '
        Me.rodapeCodigoFornecedor.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFornecedor.Name = "rodapeCodigoFornecedor"
        Me.rodapeCodigoFornecedor.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoFornecedor.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel2.Text = "Lote: "
        '
        'rodapeCodigoLote
        '
        Me.rodapeCodigoLote.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoLote.Name = "rodapeCodigoLote"
        Me.rodapeCodigoLote.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoLote.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel1.Text = "Id Prod: "
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoProduto.Text = "Vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel10.Text = "Un: "
        '
        'rodapeCodigoUnidadeGrossista
        '
        Me.rodapeCodigoUnidadeGrossista.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoUnidadeGrossista.Name = "rodapeCodigoUnidadeGrossista"
        Me.rodapeCodigoUnidadeGrossista.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoUnidadeGrossista.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(19, 17)
        Me.ToolStripStatusLabel8.Text = "Qt: "
        '
        'rodapeQuantidadeRetalhada
        '
        Me.rodapeQuantidadeRetalhada.Name = "rodapeQuantidadeRetalhada"
        Me.rodapeQuantidadeRetalhada.Size = New System.Drawing.Size(26, 17)
        Me.rodapeQuantidadeRetalhada.Text = "Vazio"
        '
        'Rodape3
        '
        Me.Rodape3.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel12, Me.rodapePrecoMinimo, Me.ToolStripStatusLabel13, Me.rodapePrecoMedio, Me.ToolStripStatusLabel14, Me.rodapePrecoMaximo, Me.ToolStripStatusLabel15, Me.rodapePrecoDeCompraAntigo, Me.ToolStripStatusLabel16, Me.rodapeTaxaDeLucro, Me.ToolStripStatusLabel17, Me.rodapePrecoDeVendaAntigo, Me.ToolStripStatusLabel11, Me.rodapeQuantidadeGrassista})
        Me.Rodape3.Location = New System.Drawing.Point(0, 157)
        Me.Rodape3.Name = "Rodape3"
        Me.Rodape3.Size = New System.Drawing.Size(524, 22)
        Me.Rodape3.TabIndex = 392
        Me.Rodape3.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(24, 17)
        Me.ToolStripStatusLabel12.Text = "Mín: "
        '
        'rodapePrecoMinimo
        '
        Me.rodapePrecoMinimo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoMinimo.ForeColor = System.Drawing.Color.Red
        Me.rodapePrecoMinimo.Name = "rodapePrecoMinimo"
        Me.rodapePrecoMinimo.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoMinimo.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel13.Text = "Médio: "
        '
        'rodapePrecoMedio
        '
        Me.rodapePrecoMedio.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoMedio.ForeColor = System.Drawing.Color.Green
        Me.rodapePrecoMedio.Name = "rodapePrecoMedio"
        Me.rodapePrecoMedio.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoMedio.Text = "Vazio"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel14.Text = " Máx: "
        '
        'rodapePrecoMaximo
        '
        Me.rodapePrecoMaximo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoMaximo.ForeColor = System.Drawing.Color.Blue
        Me.rodapePrecoMaximo.Name = "rodapePrecoMaximo"
        Me.rodapePrecoMaximo.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoMaximo.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel15.Text = "P. Compra:"
        '
        'rodapePrecoDeCompraAntigo
        '
        Me.rodapePrecoDeCompraAntigo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoDeCompraAntigo.ForeColor = System.Drawing.Color.Blue
        Me.rodapePrecoDeCompraAntigo.Name = "rodapePrecoDeCompraAntigo"
        Me.rodapePrecoDeCompraAntigo.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoDeCompraAntigo.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel16.Text = "Taxa: "
        '
        'rodapeTaxaDeLucro
        '
        Me.rodapeTaxaDeLucro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaDeLucro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeTaxaDeLucro.Name = "rodapeTaxaDeLucro"
        Me.rodapeTaxaDeLucro.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTaxaDeLucro.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel17.Text = "P. Venda:"
        '
        'rodapePrecoDeVendaAntigo
        '
        Me.rodapePrecoDeVendaAntigo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoDeVendaAntigo.ForeColor = System.Drawing.Color.Green
        Me.rodapePrecoDeVendaAntigo.Name = "rodapePrecoDeVendaAntigo"
        Me.rodapePrecoDeVendaAntigo.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoDeVendaAntigo.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(24, 17)
        Me.ToolStripStatusLabel11.Text = "Qtd: "
        '
        'rodapeQuantidadeGrassista
        '
        Me.rodapeQuantidadeGrassista.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeQuantidadeGrassista.ForeColor = System.Drawing.Color.Green
        Me.rodapeQuantidadeGrassista.Name = "rodapeQuantidadeGrassista"
        Me.rodapeQuantidadeGrassista.Size = New System.Drawing.Size(28, 17)
        Me.rodapeQuantidadeGrassista.Text = "Vazio"
        '
        'Rodape4
        '
        Me.Rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel28, Me.rodapePrecoDeCustoTotal, Me.ToolStripStatusLabel26, Me.rodapePrecoDeCustoUnitario, Me.ToolStripStatusLabel6, Me.rodapeAutoActualizacao, Me.ToolStripStatusLabel19, Me.rodapeExpira})
        Me.Rodape4.Location = New System.Drawing.Point(0, 179)
        Me.Rodape4.Name = "Rodape4"
        Me.Rodape4.Size = New System.Drawing.Size(524, 22)
        Me.Rodape4.TabIndex = 391
        Me.Rodape4.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel28.Text = "Preç. C. Total:"
        '
        'rodapePrecoDeCustoTotal
        '
        Me.rodapePrecoDeCustoTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoDeCustoTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapePrecoDeCustoTotal.Name = "rodapePrecoDeCustoTotal"
        Me.rodapePrecoDeCustoTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoDeCustoTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(118, 17)
        Me.ToolStripStatusLabel26.Text = "Preço de compra Un:"
        '
        'rodapePrecoDeCustoUnitario
        '
        Me.rodapePrecoDeCustoUnitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoDeCustoUnitario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapePrecoDeCustoUnitario.Name = "rodapePrecoDeCustoUnitario"
        Me.rodapePrecoDeCustoUnitario.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoDeCustoUnitario.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel6.Text = "Aucto-Act:"
        '
        'rodapeAutoActualizacao
        '
        Me.rodapeAutoActualizacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeAutoActualizacao.ForeColor = System.Drawing.Color.Red
        Me.rodapeAutoActualizacao.Name = "rodapeAutoActualizacao"
        Me.rodapeAutoActualizacao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeAutoActualizacao.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel19.Text = "Expira: "
        '
        'rodapeExpira
        '
        Me.rodapeExpira.Name = "rodapeExpira"
        Me.rodapeExpira.Size = New System.Drawing.Size(33, 17)
        Me.rodapeExpira.Text = "False"
        '
        'Rodape5
        '
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel18, Me.rodapePrecoDeCompraUnitario, Me.ToolStripStatusLabel20, Me.rodapePrecoDeCompraTotal, Me.ToolStripStatusLabel24, Me.rodapeCustosGerais, Me.ToolStripStatusLabel9, Me.rodapeCustoDeArmazem, Me.ToolStripStatusLabel7, Me.rodapeCustoAdicionalTotal, Me.ToolStripStatusLabel22, Me.rodapeCustoAdicionalUnitario})
        Me.Rodape5.Location = New System.Drawing.Point(0, 201)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Size = New System.Drawing.Size(524, 22)
        Me.Rodape5.TabIndex = 390
        Me.Rodape5.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel18.Text = "P. C Un: "
        '
        'rodapePrecoDeCompraUnitario
        '
        Me.rodapePrecoDeCompraUnitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoDeCompraUnitario.ForeColor = System.Drawing.Color.Red
        Me.rodapePrecoDeCompraUnitario.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rodapePrecoDeCompraUnitario.Name = "rodapePrecoDeCompraUnitario"
        Me.rodapePrecoDeCompraUnitario.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoDeCompraUnitario.Text = "Vazio"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel20.Text = "P. C Total: "
        '
        'rodapePrecoDeCompraTotal
        '
        Me.rodapePrecoDeCompraTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoDeCompraTotal.ForeColor = System.Drawing.Color.Red
        Me.rodapePrecoDeCompraTotal.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rodapePrecoDeCompraTotal.Name = "rodapePrecoDeCompraTotal"
        Me.rodapePrecoDeCompraTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoDeCompraTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel24.Text = "   C. Gerais:"
        '
        'rodapeCustosGerais
        '
        Me.rodapeCustosGerais.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCustosGerais.ForeColor = System.Drawing.Color.Green
        Me.rodapeCustosGerais.Name = "rodapeCustosGerais"
        Me.rodapeCustosGerais.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCustosGerais.Text = "0"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel9.Text = "C. Armazém: "
        '
        'rodapeCustoDeArmazem
        '
        Me.rodapeCustoDeArmazem.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCustoDeArmazem.ForeColor = System.Drawing.Color.Green
        Me.rodapeCustoDeArmazem.Name = "rodapeCustoDeArmazem"
        Me.rodapeCustoDeArmazem.Size = New System.Drawing.Size(10, 17)
        Me.rodapeCustoDeArmazem.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel7.Text = "Custos Total:"
        '
        'rodapeCustoAdicionalTotal
        '
        Me.rodapeCustoAdicionalTotal.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCustoAdicionalTotal.ForeColor = System.Drawing.Color.Green
        Me.rodapeCustoAdicionalTotal.Name = "rodapeCustoAdicionalTotal"
        Me.rodapeCustoAdicionalTotal.Size = New System.Drawing.Size(10, 17)
        Me.rodapeCustoAdicionalTotal.Text = "0"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel22.Text = "Custos Un: "
        '
        'rodapeCustoAdicionalUnitario
        '
        Me.rodapeCustoAdicionalUnitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCustoAdicionalUnitario.ForeColor = System.Drawing.Color.Green
        Me.rodapeCustoAdicionalUnitario.Name = "rodapeCustoAdicionalUnitario"
        Me.rodapeCustoAdicionalUnitario.Size = New System.Drawing.Size(36, 15)
        Me.rodapeCustoAdicionalUnitario.Text = "Vazio"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.White
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.tabelaProdutos.ColumnHeadersHeight = 18
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column13, Me.Column2})
        Me.tabelaProdutos.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle3
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 23)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.tabelaProdutos.RowTemplate.Height = 23
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(524, 200)
        Me.tabelaProdutos.TabIndex = 380
        '
        'Column9
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 330
        '
        'Column13
        '
        Me.Column13.HeaderText = "PREÇO"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 130
        '
        'Column2
        '
        Me.Column2.HeaderText = "ID"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 44
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemExcluir, Me.itemAddCusto})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(213, 56)
        '
        'itemExcluir
        '
        Me.itemExcluir.Name = "itemExcluir"
        Me.itemExcluir.Size = New System.Drawing.Size(212, 26)
        Me.itemExcluir.Text = "Excluir este custo"
        '
        'itemAddCusto
        '
        Me.itemAddCusto.Name = "itemAddCusto"
        Me.itemAddCusto.Size = New System.Drawing.Size(212, 26)
        Me.itemAddCusto.Text = "Add novo custo"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(524, 23)
        Me.Label7.TabIndex = 379
        Me.Label7.Text = "CUSTOS GERAIS:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorDadosTopo
        '
        Me.contentorDadosTopo.Controls.Add(Me.botaoAddModelo)
        Me.contentorDadosTopo.Controls.Add(Me.LinkLabel2)
        Me.contentorDadosTopo.Controls.Add(Me.Label11)
        Me.contentorDadosTopo.Controls.Add(Me.textoCustoDeArmazem)
        Me.contentorDadosTopo.Controls.Add(Me.textoQuantidade)
        Me.contentorDadosTopo.Controls.Add(Me.textoPrecoCompra)
        Me.contentorDadosTopo.Controls.Add(Me.textoNumeroDaFctura)
        Me.contentorDadosTopo.Controls.Add(Me.Label14)
        Me.contentorDadosTopo.Controls.Add(Me.Label1)
        Me.contentorDadosTopo.Controls.Add(Me.Label3)
        Me.contentorDadosTopo.Controls.Add(Me.Label2)
        Me.contentorDadosTopo.Controls.Add(Me.textoDataExpiracao)
        Me.contentorDadosTopo.Controls.Add(Me.comboUnidades)
        Me.contentorDadosTopo.Controls.Add(Me.Label5)
        Me.contentorDadosTopo.Controls.Add(Me.Label9)
        Me.contentorDadosTopo.Controls.Add(Me.Label6)
        Me.contentorDadosTopo.Controls.Add(Me.comboFornecedor)
        Me.contentorDadosTopo.Controls.Add(Me.Label4)
        Me.contentorDadosTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorDadosTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorDadosTopo.Name = "contentorDadosTopo"
        Me.contentorDadosTopo.Size = New System.Drawing.Size(524, 168)
        Me.contentorDadosTopo.TabIndex = 2
        '
        'botaoAddModelo
        '
        Me.botaoAddModelo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddModelo.Image = CType(resources.GetObject("botaoAddModelo.Image"), System.Drawing.Image)
        Me.botaoAddModelo.Location = New System.Drawing.Point(495, 13)
        Me.botaoAddModelo.Name = "botaoAddModelo"
        Me.botaoAddModelo.Size = New System.Drawing.Size(24, 23)
        Me.botaoAddModelo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddModelo.TabIndex = 392
        Me.botaoAddModelo.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(409, 74)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(83, 13)
        Me.LinkLabel2.TabIndex = 391
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Tenho o P. total"
        Me.LinkLabel2.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(180, 125)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(320, 23)
        Me.Label11.TabIndex = 390
        Me.Label11.Text = "Esta categoria de produto não expira"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoCustoDeArmazem
        '
        Me.textoCustoDeArmazem.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCustoDeArmazem.Location = New System.Drawing.Point(215, 249)
        Me.textoCustoDeArmazem.Name = "textoCustoDeArmazem"
        Me.textoCustoDeArmazem.Size = New System.Drawing.Size(156, 23)
        Me.textoCustoDeArmazem.TabIndex = 389
        Me.textoCustoDeArmazem.Visible = False
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(181, 96)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(156, 23)
        Me.textoQuantidade.TabIndex = 388
        '
        'textoPrecoCompra
        '
        Me.textoPrecoCompra.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoCompra.Location = New System.Drawing.Point(181, 68)
        Me.textoPrecoCompra.Name = "textoPrecoCompra"
        Me.textoPrecoCompra.Size = New System.Drawing.Size(156, 23)
        Me.textoPrecoCompra.TabIndex = 387
        '
        'textoNumeroDaFctura
        '
        Me.textoNumeroDaFctura.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroDaFctura.Location = New System.Drawing.Point(181, 42)
        Me.textoNumeroDaFctura.Name = "textoNumeroDaFctura"
        Me.textoNumeroDaFctura.Size = New System.Drawing.Size(308, 23)
        Me.textoNumeroDaFctura.TabIndex = 386
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(168, 23)
        Me.Label14.TabIndex = 381
        Me.Label14.Text = "Nº/Factura de Compra:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(377, 249)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 23)
        Me.Label1.TabIndex = 379
        Me.Label1.Text = "AOA"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(59, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 23)
        Me.Label3.TabIndex = 378
        Me.Label3.Text = "Custos de armazém:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 23)
        Me.Label2.TabIndex = 376
        Me.Label2.Text = "Data de expiração:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataExpiracao
        '
        Me.textoDataExpiracao.CalendarFont = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataExpiracao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataExpiracao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataExpiracao.Location = New System.Drawing.Point(181, 125)
        Me.textoDataExpiracao.Name = "textoDataExpiracao"
        Me.textoDataExpiracao.Size = New System.Drawing.Size(156, 23)
        Me.textoDataExpiracao.TabIndex = 375
        '
        'comboUnidades
        '
        Me.comboUnidades.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboUnidades.FormattingEnabled = True
        Me.comboUnidades.Location = New System.Drawing.Point(343, 97)
        Me.comboUnidades.Name = "comboUnidades"
        Me.comboUnidades.Size = New System.Drawing.Size(146, 25)
        Me.comboUnidades.TabIndex = 374
        Me.comboUnidades.Text = "Unidades"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 23)
        Me.Label5.TabIndex = 373
        Me.Label5.Text = "Quantidade:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(168, 23)
        Me.Label9.TabIndex = 370
        Me.Label9.Text = "Preço de compra:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(339, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 23)
        Me.Label6.TabIndex = 369
        Me.Label6.Text = "AOA"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboFornecedor
        '
        Me.comboFornecedor.BackColor = System.Drawing.SystemColors.Info
        Me.comboFornecedor.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboFornecedor.FormattingEnabled = True
        Me.comboFornecedor.Location = New System.Drawing.Point(181, 13)
        Me.comboFornecedor.Name = "comboFornecedor"
        Me.comboFornecedor.Size = New System.Drawing.Size(308, 23)
        Me.comboFornecedor.TabIndex = 366
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 23)
        Me.Label4.TabIndex = 367
        Me.Label4.Text = "Nome do Fornecedor:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorCentralLegendas
        '
        Me.contentorCentralLegendas.BackColor = System.Drawing.Color.Transparent
        Me.contentorCentralLegendas.Controls.Add(Me.Label8)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaPrecoDeCustoTotal)
        Me.contentorCentralLegendas.Controls.Add(Me.Label12)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaPrecoDeCustoUnitario)
        Me.contentorCentralLegendas.Controls.Add(Me.Label18)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaCustoAdicionalTotal)
        Me.contentorCentralLegendas.Controls.Add(Me.Label13)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaCustoAdicionalUintario)
        Me.contentorCentralLegendas.Controls.Add(Me.Label10)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaPrecoDeCompraUnitario)
        Me.contentorCentralLegendas.Controls.Add(Me.Label15)
        Me.contentorCentralLegendas.Controls.Add(Me.legendaPrecoDeCompraTotal)
        Me.contentorCentralLegendas.Controls.Add(Me.Label16)
        Me.contentorCentralLegendas.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorCentralLegendas.Location = New System.Drawing.Point(524, 0)
        Me.contentorCentralLegendas.Name = "contentorCentralLegendas"
        Me.contentorCentralLegendas.Size = New System.Drawing.Size(193, 391)
        Me.contentorCentralLegendas.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(193, 27)
        Me.Label8.TabIndex = 394
        Me.Label8.Text = "DETALHE DE PREÇOS"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoDeCustoTotal
        '
        Me.legendaPrecoDeCustoTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaPrecoDeCustoTotal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDeCustoTotal.ForeColor = System.Drawing.Color.Red
        Me.legendaPrecoDeCustoTotal.Location = New System.Drawing.Point(7, 252)
        Me.legendaPrecoDeCustoTotal.Name = "legendaPrecoDeCustoTotal"
        Me.legendaPrecoDeCustoTotal.Size = New System.Drawing.Size(175, 16)
        Me.legendaPrecoDeCustoTotal.TabIndex = 393
        Me.legendaPrecoDeCustoTotal.Text = "Vazio"
        Me.legendaPrecoDeCustoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 234)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(174, 15)
        Me.Label12.TabIndex = 392
        Me.Label12.Text = "PREÇO TOTAL DE CUSTO"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoDeCustoUnitario
        '
        Me.legendaPrecoDeCustoUnitario.BackColor = System.Drawing.Color.Transparent
        Me.legendaPrecoDeCustoUnitario.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDeCustoUnitario.ForeColor = System.Drawing.Color.Red
        Me.legendaPrecoDeCustoUnitario.Location = New System.Drawing.Point(7, 211)
        Me.legendaPrecoDeCustoUnitario.Name = "legendaPrecoDeCustoUnitario"
        Me.legendaPrecoDeCustoUnitario.Size = New System.Drawing.Size(175, 16)
        Me.legendaPrecoDeCustoUnitario.TabIndex = 391
        Me.legendaPrecoDeCustoUnitario.Text = "Vazio"
        Me.legendaPrecoDeCustoUnitario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 194)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(174, 15)
        Me.Label18.TabIndex = 390
        Me.Label18.Text = "PREÇO UNITÁRIODE CUSTO"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaCustoAdicionalTotal
        '
        Me.legendaCustoAdicionalTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaCustoAdicionalTotal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCustoAdicionalTotal.ForeColor = System.Drawing.Color.Red
        Me.legendaCustoAdicionalTotal.Location = New System.Drawing.Point(8, 171)
        Me.legendaCustoAdicionalTotal.Name = "legendaCustoAdicionalTotal"
        Me.legendaCustoAdicionalTotal.Size = New System.Drawing.Size(174, 16)
        Me.legendaCustoAdicionalTotal.TabIndex = 389
        Me.legendaCustoAdicionalTotal.Text = "Vazio"
        Me.legendaCustoAdicionalTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 153)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(173, 15)
        Me.Label13.TabIndex = 388
        Me.Label13.Text = "OUTROS CUSTOS (TOTAL)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaCustoAdicionalUintario
        '
        Me.legendaCustoAdicionalUintario.BackColor = System.Drawing.Color.Transparent
        Me.legendaCustoAdicionalUintario.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCustoAdicionalUintario.ForeColor = System.Drawing.Color.Red
        Me.legendaCustoAdicionalUintario.Location = New System.Drawing.Point(8, 131)
        Me.legendaCustoAdicionalUintario.Name = "legendaCustoAdicionalUintario"
        Me.legendaCustoAdicionalUintario.Size = New System.Drawing.Size(174, 16)
        Me.legendaCustoAdicionalUintario.TabIndex = 387
        Me.legendaCustoAdicionalUintario.Text = "Vazio"
        Me.legendaCustoAdicionalUintario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(173, 15)
        Me.Label10.TabIndex = 386
        Me.Label10.Text = "OUTROS CUSTOS (UNIT.)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoDeCompraUnitario
        '
        Me.legendaPrecoDeCompraUnitario.BackColor = System.Drawing.Color.Transparent
        Me.legendaPrecoDeCompraUnitario.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDeCompraUnitario.ForeColor = System.Drawing.Color.Red
        Me.legendaPrecoDeCompraUnitario.Location = New System.Drawing.Point(8, 91)
        Me.legendaPrecoDeCompraUnitario.Name = "legendaPrecoDeCompraUnitario"
        Me.legendaPrecoDeCompraUnitario.Size = New System.Drawing.Size(174, 16)
        Me.legendaPrecoDeCompraUnitario.TabIndex = 385
        Me.legendaPrecoDeCompraUnitario.Text = "Vazio"
        Me.legendaPrecoDeCompraUnitario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(7, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(176, 15)
        Me.Label15.TabIndex = 384
        Me.Label15.Text = "PREÇO UNITÁRIO DE COMPRA"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoDeCompraTotal
        '
        Me.legendaPrecoDeCompraTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaPrecoDeCompraTotal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoDeCompraTotal.ForeColor = System.Drawing.Color.Red
        Me.legendaPrecoDeCompraTotal.Location = New System.Drawing.Point(6, 49)
        Me.legendaPrecoDeCompraTotal.Name = "legendaPrecoDeCompraTotal"
        Me.legendaPrecoDeCompraTotal.Size = New System.Drawing.Size(176, 16)
        Me.legendaPrecoDeCompraTotal.TabIndex = 383
        Me.legendaPrecoDeCompraTotal.Text = "Vazio"
        Me.legendaPrecoDeCompraTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(176, 15)
        Me.Label16.TabIndex = 382
        Me.Label16.Text = "PREÇO TOTAL DE COMPRA"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorTopo
        '
        Me.contentorTopo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.contentorTopo.Controls.Add(Me.contentorTopoDesignacao)
        Me.contentorTopo.Controls.Add(Me.contentorTopoProdutos)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(717, 51)
        Me.contentorTopo.TabIndex = 1
        '
        'contentorTopoDesignacao
        '
        Me.contentorTopoDesignacao.Controls.Add(Me.legendaProduto)
        Me.contentorTopoDesignacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorTopoDesignacao.Location = New System.Drawing.Point(234, 0)
        Me.contentorTopoDesignacao.Name = "contentorTopoDesignacao"
        Me.contentorTopoDesignacao.Size = New System.Drawing.Size(483, 51)
        Me.contentorTopoDesignacao.TabIndex = 1
        '
        'legendaProduto
        '
        Me.legendaProduto.BackColor = System.Drawing.Color.Transparent
        Me.legendaProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaProduto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaProduto.ForeColor = System.Drawing.Color.Blue
        Me.legendaProduto.Location = New System.Drawing.Point(0, 0)
        Me.legendaProduto.Name = "legendaProduto"
        Me.legendaProduto.Size = New System.Drawing.Size(483, 51)
        Me.legendaProduto.TabIndex = 374
        Me.legendaProduto.Text = "Nome do produto"
        Me.legendaProduto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorTopoProdutos
        '
        Me.contentorTopoProdutos.Controls.Add(Me.botaoSalvar)
        Me.contentorTopoProdutos.Controls.Add(Me.botaoGravar)
        Me.contentorTopoProdutos.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorTopoProdutos.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopoProdutos.Name = "contentorTopoProdutos"
        Me.contentorTopoProdutos.Size = New System.Drawing.Size(234, 51)
        Me.contentorTopoProdutos.TabIndex = 0
        '
        'botaoSalvar
        '
        Me.botaoSalvar.ActiveBorderThickness = 1
        Me.botaoSalvar.ActiveCornerRadius = 20
        Me.botaoSalvar.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoSalvar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSalvar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoSalvar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.botaoSalvar.BackgroundImage = CType(resources.GetObject("botaoSalvar.BackgroundImage"), System.Drawing.Image)
        Me.botaoSalvar.ButtonText = "Cancelar"
        Me.botaoSalvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSalvar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSalvar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.IdleBorderThickness = 1
        Me.botaoSalvar.IdleCornerRadius = 20
        Me.botaoSalvar.IdleFillColor = System.Drawing.Color.White
        Me.botaoSalvar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoSalvar.IdleLineColor = System.Drawing.Color.Red
        Me.botaoSalvar.Location = New System.Drawing.Point(6, 5)
        Me.botaoSalvar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.botaoSalvar.Name = "botaoSalvar"
        Me.botaoSalvar.Size = New System.Drawing.Size(91, 35)
        Me.botaoSalvar.TabIndex = 368
        Me.botaoSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoGravar
        '
        Me.botaoGravar.ActiveBorderThickness = 1
        Me.botaoGravar.ActiveCornerRadius = 20
        Me.botaoGravar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGravar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.botaoGravar.BackgroundImage = CType(resources.GetObject("botaoGravar.BackgroundImage"), System.Drawing.Image)
        Me.botaoGravar.ButtonText = "Gravar"
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleBorderThickness = 1
        Me.botaoGravar.IdleCornerRadius = 20
        Me.botaoGravar.IdleFillColor = System.Drawing.Color.White
        Me.botaoGravar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.Location = New System.Drawing.Point(119, 5)
        Me.botaoGravar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(95, 35)
        Me.botaoGravar.TabIndex = 369
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmEstoqueAddPro2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.contentorGeral)
        Me.Name = "FrmEstoqueAddPro2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de estoque"
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentralDados.ResumeLayout(False)
        Me.contentorDadosCustos.ResumeLayout(False)
        Me.contentorDadosCustos.PerformLayout()
        Me.Rodape2.ResumeLayout(False)
        Me.Rodape2.PerformLayout()
        Me.Rodape3.ResumeLayout(False)
        Me.Rodape3.PerformLayout()
        Me.Rodape4.ResumeLayout(False)
        Me.Rodape4.PerformLayout()
        Me.Rodape5.ResumeLayout(False)
        Me.Rodape5.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.contentorDadosTopo.ResumeLayout(False)
        Me.contentorDadosTopo.PerformLayout()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorCentralLegendas.ResumeLayout(False)
        Me.contentorTopo.ResumeLayout(False)
        Me.contentorTopoDesignacao.ResumeLayout(False)
        Me.contentorTopoProdutos.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentral As System.Windows.Forms.Panel
    Friend WithEvents contentorTopo As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralDados As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralLegendas As System.Windows.Forms.Panel
    Friend WithEvents contentorDadosCustos As System.Windows.Forms.Panel
    Friend WithEvents contentorDadosTopo As System.Windows.Forms.Panel
    Friend WithEvents contentorTopoDesignacao As System.Windows.Forms.Panel
    Friend WithEvents contentorTopoProdutos As System.Windows.Forms.Panel
    Friend WithEvents comboFornecedor As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comboUnidades As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoDataExpiracao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tabelaProdutos As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemExcluir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemAddCusto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSalvar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoGravar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoArbitrario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCriterioPreco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFornecedor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoLote As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoUnidadeGrossista As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Rodape3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoMinimo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoMedio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoMaximo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDeCompraAntigo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaDeLucro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDeVendaAntigo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeQuantidadeGrassista As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel28 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDeCustoTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel26 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDeCustoUnitario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Rodape5 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDeCompraUnitario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDeCompraTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCustosGerais As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCustoDeArmazem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCustoAdicionalTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel22 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCustoAdicionalUnitario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaPrecoDeCompraTotal As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoDeCompraUnitario As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents legendaCustoAdicionalUintario As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents legendaCustoAdicionalTotal As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoDeCustoUnitario As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoDeCustoTotal As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents legendaProduto As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAutoActualizacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeQuantidadeRetalhada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoCustoDeArmazem As System.Windows.Forms.TextBox
    Friend WithEvents textoQuantidade As System.Windows.Forms.TextBox
    Friend WithEvents textoPrecoCompra As System.Windows.Forms.TextBox
    Friend WithEvents textoNumeroDaFctura As System.Windows.Forms.TextBox
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents botaoAddModelo As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExpira As System.Windows.Forms.ToolStripStatusLabel
End Class
