Partial Class FrmPainelDeControloM3
    Inherits System.Windows.Forms.Form

    'NOTA: a operação seguinte é exigida pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPainelDeControloM3))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.contentorGeral = New System.Windows.Forms.Panel
        Me.contentorCentro = New System.Windows.Forms.Panel
        Me.contentorSala = New System.Windows.Forms.Panel
        Me.rodape4 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeNossaCaixaExiste = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeDataDeHoje = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeEstadoDaCaixaIngles = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeEstadoDaCaixa = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeDataUltimoDocumento = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeMinhaCaixaExiste = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeIdMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeDataMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodpeEstadoMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeAccess = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeUsername2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeNomeFuncionario = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeEpEstaConfigurada = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.contentorEsquerda = New System.Windows.Forms.Panel
        Me.menuCompleto = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.menuVendaMercadoriaEsquerda = New System.Windows.Forms.ToolStripButton
        Me.separadordeVendas = New System.Windows.Forms.ToolStripSeparator
        Me.menuVenda = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.botaoVendaPS = New System.Windows.Forms.ToolStripButton
        Me.separadordeServiços = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.botaoVoltar2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.botaoVoltar = New System.Windows.Forms.ToolStripMenuItem
        Me.ProdutosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabelaDePreçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MapaPrevisionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReceitasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LucroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VencimentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuaseVencidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VencidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RelatórioDeEntradaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SugestãoDeCompraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RoupturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuantidadesEmEstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HistóricoDeSaídaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProdutosInactivosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExistênciasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.QuantidadesVendidasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HistóricoDeExclusãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProdutosEncomendadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuantidadesVendidasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeloSimplesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeloSimplesPeriódicoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeloComEstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CálculoDaReceitaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeloComLucro1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeloComLucro2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProdutosMaisVendidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OutrosDocumentosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.InventárioComLucroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InventárioDeProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerInventáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ServiçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabelaDePreçosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MapaDeServiçosVendidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MapaDePróFormasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MapaDeEncomendasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MapaDeOrçamentosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.RecibosEmitidosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NotasDeCréditoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.AvançadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApuramentoDeLucroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OutrasOpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GameficaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.botaoBonusDoVendedorVendas = New System.Windows.Forms.ToolStripMenuItem
        Me.botaoBonusDoVendedorPS = New System.Windows.Forms.ToolStripMenuItem
        Me.botaoBonunusDoVendorGeral = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.TerceirosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListaDeClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TopDeClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NºDeComprasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PorVolumeDeComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EstatísticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TopDeClientesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FornecedoresToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ListaDeFornecedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContasÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContasÀPagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReceitasDeVendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PagamentoDeImpostosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostoDeSeloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostoIndustrialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MapaDeRecibosEmitidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NotasDeCréditoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RHumanosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MapaDeFuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MapaDeCandidatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.DocumentosEmitidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.EmpresaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerFichaDaEmpresaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menuExposicao = New System.Windows.Forms.ToolStripMenuItem
        Me.EnviarEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OutrosDocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OMeuRelatórioDeVendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DetalhadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SintéticoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FicheiroSaftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecibosEmitidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NotasERecibosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerPivilégiosDeUsuários1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerPrivilégiosDeUsuários1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DocumentosPorLançarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HistóricoDeIventáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NenuINVENTÁRIOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TodosTurnosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FacturaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.botaoTodosDocumentosDeFacturacao = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentro.SuspendLayout()
        Me.contentorSala.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.rodapeAccess.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.contentorEsquerda.SuspendLayout()
        Me.menuCompleto.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1338, 741)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1338, 704)
        Me.Panel3.TabIndex = 1
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1338, 704)
        Me.contentorGeral.TabIndex = 1
        '
        'contentorCentro
        '
        Me.contentorCentro.BackColor = System.Drawing.Color.Transparent
        Me.contentorCentro.Controls.Add(Me.contentorSala)
        Me.contentorCentro.Controls.Add(Me.Panel5)
        Me.contentorCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentro.Location = New System.Drawing.Point(159, 0)
        Me.contentorCentro.Name = "contentorCentro"
        Me.contentorCentro.Size = New System.Drawing.Size(1179, 704)
        Me.contentorCentro.TabIndex = 2
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.Color.Transparent
        Me.contentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contentorSala.Controls.Add(Me.rodape4)
        Me.contentorSala.Controls.Add(Me.rodapeAccess)
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 32)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(1179, 672)
        Me.contentorSala.TabIndex = 2
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel12, Me.rodapeNossaCaixaExiste, Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataDeHoje, Me.ToolStripStatusLabel10, Me.rodapeEstadoDaCaixaIngles, Me.ToolStripStatusLabel4, Me.rodapeEstadoDaCaixa, Me.ToolStripStatusLabel3, Me.rodapeDataUltimoDocumento, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel11, Me.rodapeMinhaCaixaExiste, Me.ToolStripStatusLabel6, Me.rodapeIdMinhaCaixa, Me.ToolStripStatusLabel9, Me.rodapeDataMinhaCaixa, Me.ToolStripStatusLabel8, Me.rodpeEstadoMinhaCaixa})
        Me.rodape4.Location = New System.Drawing.Point(0, 624)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(1175, 22)
        Me.rodape4.TabIndex = 41
        Me.rodape4.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel7.Text = "NOSSA CAIXA: "
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel12.Text = "Existe:"
        '
        'rodapeNossaCaixaExiste
        '
        Me.rodapeNossaCaixaExiste.Name = "rodapeNossaCaixaExiste"
        Me.rodapeNossaCaixaExiste.Size = New System.Drawing.Size(34, 17)
        Me.rodapeNossaCaixaExiste.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel1.Text = " Id:"
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel2.Text = "Data:"
        '
        'rodapeDataDeHoje
        '
        Me.rodapeDataDeHoje.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataDeHoje.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataDeHoje.Name = "rodapeDataDeHoje"
        Me.rodapeDataDeHoje.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDataDeHoje.Text = "Vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel10.Text = "State:"
        '
        'rodapeEstadoDaCaixaIngles
        '
        Me.rodapeEstadoDaCaixaIngles.Name = "rodapeEstadoDaCaixaIngles"
        Me.rodapeEstadoDaCaixaIngles.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEstadoDaCaixaIngles.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel4.Text = "Estado:"
        '
        'rodapeEstadoDaCaixa
        '
        Me.rodapeEstadoDaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstadoDaCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeEstadoDaCaixa.Name = "rodapeEstadoDaCaixa"
        Me.rodapeEstadoDaCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEstadoDaCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(146, 17)
        Me.ToolStripStatusLabel3.Text = "DataDoUltimoDocumento: "
        '
        'rodapeDataUltimoDocumento
        '
        Me.rodapeDataUltimoDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataUltimoDocumento.Name = "rodapeDataUltimoDocumento"
        Me.rodapeDataUltimoDocumento.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDataUltimoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(85, 17)
        Me.ToolStripStatusLabel5.Text = "MINHA CAIXA:  "
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel11.Text = "Existe:"
        '
        'rodapeMinhaCaixaExiste
        '
        Me.rodapeMinhaCaixaExiste.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMinhaCaixaExiste.Name = "rodapeMinhaCaixaExiste"
        Me.rodapeMinhaCaixaExiste.Size = New System.Drawing.Size(34, 17)
        Me.rodapeMinhaCaixaExiste.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel6.Text = "Id:"
        '
        'rodapeIdMinhaCaixa
        '
        Me.rodapeIdMinhaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdMinhaCaixa.Name = "rodapeIdMinhaCaixa"
        Me.rodapeIdMinhaCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeIdMinhaCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel9.Text = "Data:"
        '
        'rodapeDataMinhaCaixa
        '
        Me.rodapeDataMinhaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataMinhaCaixa.Name = "rodapeDataMinhaCaixa"
        Me.rodapeDataMinhaCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDataMinhaCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel8.Text = "Estado:"
        '
        'rodpeEstadoMinhaCaixa
        '
        Me.rodpeEstadoMinhaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodpeEstadoMinhaCaixa.ForeColor = System.Drawing.Color.Red
        Me.rodpeEstadoMinhaCaixa.Name = "rodpeEstadoMinhaCaixa"
        Me.rodpeEstadoMinhaCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodpeEstadoMinhaCaixa.Text = "Vazio"
        '
        'rodapeAccess
        '
        Me.rodapeAccess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.rodapeUsername, Me.ToolStripStatusLabel13, Me.rodapeUsername2, Me.ToolStripStatusLabel15, Me.rodapeNomeFuncionario, Me.ToolStripStatusLabel16, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel18, Me.rodapeEpEstaConfigurada})
        Me.rodapeAccess.Location = New System.Drawing.Point(0, 646)
        Me.rodapeAccess.Name = "rodapeAccess"
        Me.rodapeAccess.Size = New System.Drawing.Size(1175, 22)
        Me.rodapeAccess.TabIndex = 20
        Me.rodapeAccess.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel14.Text = "EuUser:"
        '
        'rodapeUsername
        '
        Me.rodapeUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername.ForeColor = System.Drawing.Color.Red
        Me.rodapeUsername.Name = "rodapeUsername"
        Me.rodapeUsername.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel13.Text = "Real User: "
        '
        'rodapeUsername2
        '
        Me.rodapeUsername2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername2.ForeColor = System.Drawing.Color.Green
        Me.rodapeUsername2.Name = "rodapeUsername2"
        Me.rodapeUsername2.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername2.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel15.Text = "EuNome:"
        '
        'rodapeNomeFuncionario
        '
        Me.rodapeNomeFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeFuncionario.ForeColor = System.Drawing.Color.Green
        Me.rodapeNomeFuncionario.Name = "rodapeNomeFuncionario"
        Me.rodapeNomeFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNomeFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel16.Text = "EuCodigo:"
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncionario.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabel18.Text = "EpTáConfigurada:"
        '
        'rodapeEpEstaConfigurada
        '
        Me.rodapeEpEstaConfigurada.Name = "rodapeEpEstaConfigurada"
        Me.rodapeEpEstaConfigurada.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEpEstaConfigurada.Text = "Vazio"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1179, 32)
        Me.Panel5.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1179, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "BEM VINDO AO PAINEL DE RELATÓRIOS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorEsquerda
        '
        Me.contentorEsquerda.BackColor = System.Drawing.SystemColors.Info
        Me.contentorEsquerda.Controls.Add(Me.menuCompleto)
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(159, 704)
        Me.contentorEsquerda.TabIndex = 1
        '
        'menuCompleto
        '
        Me.menuCompleto.BackColor = System.Drawing.Color.Transparent
        Me.menuCompleto.Dock = System.Windows.Forms.DockStyle.Left
        Me.menuCompleto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCompleto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.menuVendaMercadoriaEsquerda, Me.separadordeVendas, Me.menuVenda, Me.ToolStripSeparator8, Me.botaoVendaPS, Me.separadordeServiços, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.botaoVoltar2, Me.ToolStripSeparator14})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(120, 704)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(117, 6)
        '
        'menuVendaMercadoriaEsquerda
        '
        Me.menuVendaMercadoriaEsquerda.Image = CType(resources.GetObject("menuVendaMercadoriaEsquerda.Image"), System.Drawing.Image)
        Me.menuVendaMercadoriaEsquerda.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuVendaMercadoriaEsquerda.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.menuVendaMercadoriaEsquerda.Name = "menuVendaMercadoriaEsquerda"
        Me.menuVendaMercadoriaEsquerda.Size = New System.Drawing.Size(117, 56)
        Me.menuVendaMercadoriaEsquerda.Text = "Vendas (P)"
        Me.menuVendaMercadoriaEsquerda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuVendaMercadoriaEsquerda.ToolTipText = "Ver Recibos emitidos"
        '
        'separadordeVendas
        '
        Me.separadordeVendas.Name = "separadordeVendas"
        Me.separadordeVendas.Size = New System.Drawing.Size(117, 6)
        '
        'menuVenda
        '
        Me.menuVenda.Image = CType(resources.GetObject("menuVenda.Image"), System.Drawing.Image)
        Me.menuVenda.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuVenda.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.menuVenda.Name = "menuVenda"
        Me.menuVenda.Size = New System.Drawing.Size(117, 56)
        Me.menuVenda.Text = "Vendas(S)"
        Me.menuVenda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuVenda.ToolTipText = "Ver Recibos emitidos"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(117, 6)
        '
        'botaoVendaPS
        '
        Me.botaoVendaPS.Image = CType(resources.GetObject("botaoVendaPS.Image"), System.Drawing.Image)
        Me.botaoVendaPS.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVendaPS.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.botaoVendaPS.Name = "botaoVendaPS"
        Me.botaoVendaPS.Size = New System.Drawing.Size(117, 56)
        Me.botaoVendaPS.Text = "VENDAS (P + S)"
        Me.botaoVendaPS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoVendaPS.ToolTipText = "Ver Recibos emitidos"
        '
        'separadordeServiços
        '
        Me.separadordeServiços.Name = "separadordeServiços"
        Me.separadordeServiços.Size = New System.Drawing.Size(117, 6)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(117, 56)
        Me.ToolStripButton3.Text = "Saft (AO)"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton3.ToolTipText = "Ver Recibos emitidos"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(117, 6)
        '
        'botaoVoltar2
        '
        Me.botaoVoltar2.Image = CType(resources.GetObject("botaoVoltar2.Image"), System.Drawing.Image)
        Me.botaoVoltar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltar2.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.botaoVoltar2.Name = "botaoVoltar2"
        Me.botaoVoltar2.Size = New System.Drawing.Size(117, 56)
        Me.botaoVoltar2.Text = "Voltar"
        Me.botaoVoltar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoVoltar2.ToolTipText = "Ver Recibos emitidos"
        Me.botaoVoltar2.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(117, 6)
        Me.ToolStripSeparator14.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1338, 37)
        Me.Panel2.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MenuStrip1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1338, 37)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Info
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoVoltar, Me.ProdutosToolStripMenuItem1, Me.ServiçosToolStripMenuItem, Me.VendasToolStripMenuItem, Me.TerceirosToolStripMenuItem, Me.FornecedoresToolStripMenuItem1, Me.FiToolStripMenuItem, Me.RHumanosToolStripMenuItem, Me.EmpresaToolStripMenuItem, Me.menuExposicao})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1338, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'botaoVoltar
        '
        Me.botaoVoltar.Image = CType(resources.GetObject("botaoVoltar.Image"), System.Drawing.Image)
        Me.botaoVoltar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltar.Name = "botaoVoltar"
        Me.botaoVoltar.Size = New System.Drawing.Size(83, 28)
        Me.botaoVoltar.Text = "Voltar"
        '
        'ProdutosToolStripMenuItem1
        '
        Me.ProdutosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelaDePreçosToolStripMenuItem, Me.MapaPrevisionalToolStripMenuItem, Me.VencimentoToolStripMenuItem, Me.EstoqueToolStripMenuItem, Me.ProdutosInactivosToolStripMenuItem1, Me.ProdutosEncomendadosToolStripMenuItem, Me.QuantidadesVendidasToolStripMenuItem, Me.ProdutosMaisVendidosToolStripMenuItem, Me.OutrosDocumentosToolStripMenuItem1})
        Me.ProdutosToolStripMenuItem1.Image = CType(resources.GetObject("ProdutosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ProdutosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosToolStripMenuItem1.Name = "ProdutosToolStripMenuItem1"
        Me.ProdutosToolStripMenuItem1.Size = New System.Drawing.Size(101, 28)
        Me.ProdutosToolStripMenuItem1.Text = "Produtos"
        '
        'TabelaDePreçosToolStripMenuItem
        '
        Me.TabelaDePreçosToolStripMenuItem.Image = CType(resources.GetObject("TabelaDePreçosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TabelaDePreçosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TabelaDePreçosToolStripMenuItem.Name = "TabelaDePreçosToolStripMenuItem"
        Me.TabelaDePreçosToolStripMenuItem.Size = New System.Drawing.Size(248, 30)
        Me.TabelaDePreçosToolStripMenuItem.Text = "Tabela de Preços"
        '
        'MapaPrevisionalToolStripMenuItem
        '
        Me.MapaPrevisionalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReceitasToolStripMenuItem, Me.LucroToolStripMenuItem})
        Me.MapaPrevisionalToolStripMenuItem.Image = CType(resources.GetObject("MapaPrevisionalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MapaPrevisionalToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaPrevisionalToolStripMenuItem.Name = "MapaPrevisionalToolStripMenuItem"
        Me.MapaPrevisionalToolStripMenuItem.Size = New System.Drawing.Size(248, 30)
        Me.MapaPrevisionalToolStripMenuItem.Text = "Mapa Previsional"
        '
        'ReceitasToolStripMenuItem
        '
        Me.ReceitasToolStripMenuItem.Image = CType(resources.GetObject("ReceitasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReceitasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReceitasToolStripMenuItem.Name = "ReceitasToolStripMenuItem"
        Me.ReceitasToolStripMenuItem.Size = New System.Drawing.Size(138, 30)
        Me.ReceitasToolStripMenuItem.Text = "Receitas"
        '
        'LucroToolStripMenuItem
        '
        Me.LucroToolStripMenuItem.Image = CType(resources.GetObject("LucroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LucroToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LucroToolStripMenuItem.Name = "LucroToolStripMenuItem"
        Me.LucroToolStripMenuItem.Size = New System.Drawing.Size(138, 30)
        Me.LucroToolStripMenuItem.Text = "Lucro"
        '
        'VencimentoToolStripMenuItem
        '
        Me.VencimentoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuaseVencidosToolStripMenuItem, Me.VencidosToolStripMenuItem})
        Me.VencimentoToolStripMenuItem.Image = CType(resources.GetObject("VencimentoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VencimentoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VencimentoToolStripMenuItem.Name = "VencimentoToolStripMenuItem"
        Me.VencimentoToolStripMenuItem.Size = New System.Drawing.Size(248, 30)
        Me.VencimentoToolStripMenuItem.Text = "Vencimento"
        '
        'QuaseVencidosToolStripMenuItem
        '
        Me.QuaseVencidosToolStripMenuItem.Image = CType(resources.GetObject("QuaseVencidosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuaseVencidosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.QuaseVencidosToolStripMenuItem.Name = "QuaseVencidosToolStripMenuItem"
        Me.QuaseVencidosToolStripMenuItem.Size = New System.Drawing.Size(187, 30)
        Me.QuaseVencidosToolStripMenuItem.Text = "Quase vencidos"
        '
        'VencidosToolStripMenuItem
        '
        Me.VencidosToolStripMenuItem.Image = CType(resources.GetObject("VencidosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VencidosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VencidosToolStripMenuItem.Name = "VencidosToolStripMenuItem"
        Me.VencidosToolStripMenuItem.Size = New System.Drawing.Size(187, 30)
        Me.VencidosToolStripMenuItem.Text = "Vencidos"
        '
        'EstoqueToolStripMenuItem
        '
        Me.EstoqueToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelatórioDeEntradaToolStripMenuItem, Me.SugestãoDeCompraToolStripMenuItem, Me.RoupturaToolStripMenuItem, Me.QuantidadesEmEstoqueToolStripMenuItem, Me.HistóricoDeSaídaToolStripMenuItem})
        Me.EstoqueToolStripMenuItem.Image = CType(resources.GetObject("EstoqueToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EstoqueToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EstoqueToolStripMenuItem.Name = "EstoqueToolStripMenuItem"
        Me.EstoqueToolStripMenuItem.Size = New System.Drawing.Size(248, 30)
        Me.EstoqueToolStripMenuItem.Text = "Estoque"
        '
        'RelatórioDeEntradaToolStripMenuItem
        '
        Me.RelatórioDeEntradaToolStripMenuItem.Image = CType(resources.GetObject("RelatórioDeEntradaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RelatórioDeEntradaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RelatórioDeEntradaToolStripMenuItem.Name = "RelatórioDeEntradaToolStripMenuItem"
        Me.RelatórioDeEntradaToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.RelatórioDeEntradaToolStripMenuItem.Text = "Relatório de Entrada"
        '
        'SugestãoDeCompraToolStripMenuItem
        '
        Me.SugestãoDeCompraToolStripMenuItem.Image = CType(resources.GetObject("SugestãoDeCompraToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SugestãoDeCompraToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SugestãoDeCompraToolStripMenuItem.Name = "SugestãoDeCompraToolStripMenuItem"
        Me.SugestãoDeCompraToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.SugestãoDeCompraToolStripMenuItem.Text = "Sugestão de compra"
        '
        'RoupturaToolStripMenuItem
        '
        Me.RoupturaToolStripMenuItem.Image = CType(resources.GetObject("RoupturaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RoupturaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RoupturaToolStripMenuItem.Name = "RoupturaToolStripMenuItem"
        Me.RoupturaToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.RoupturaToolStripMenuItem.Text = "Roptura de stoque"
        '
        'QuantidadesEmEstoqueToolStripMenuItem
        '
        Me.QuantidadesEmEstoqueToolStripMenuItem.Image = CType(resources.GetObject("QuantidadesEmEstoqueToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuantidadesEmEstoqueToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.QuantidadesEmEstoqueToolStripMenuItem.Name = "QuantidadesEmEstoqueToolStripMenuItem"
        Me.QuantidadesEmEstoqueToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.QuantidadesEmEstoqueToolStripMenuItem.Text = "Quantidades em estoque"
        '
        'HistóricoDeSaídaToolStripMenuItem
        '
        Me.HistóricoDeSaídaToolStripMenuItem.Image = CType(resources.GetObject("HistóricoDeSaídaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HistóricoDeSaídaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HistóricoDeSaídaToolStripMenuItem.Name = "HistóricoDeSaídaToolStripMenuItem"
        Me.HistóricoDeSaídaToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.HistóricoDeSaídaToolStripMenuItem.Text = "Histórico de saída"
        '
        'ProdutosInactivosToolStripMenuItem1
        '
        Me.ProdutosInactivosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExistênciasToolStripMenuItem1, Me.QuantidadesVendidasToolStripMenuItem1, Me.HistóricoDeExclusãoToolStripMenuItem})
        Me.ProdutosInactivosToolStripMenuItem1.Image = CType(resources.GetObject("ProdutosInactivosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ProdutosInactivosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosInactivosToolStripMenuItem1.Name = "ProdutosInactivosToolStripMenuItem1"
        Me.ProdutosInactivosToolStripMenuItem1.Size = New System.Drawing.Size(248, 30)
        Me.ProdutosInactivosToolStripMenuItem1.Text = "Produtos inactivos"
        '
        'ExistênciasToolStripMenuItem1
        '
        Me.ExistênciasToolStripMenuItem1.Image = CType(resources.GetObject("ExistênciasToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ExistênciasToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExistênciasToolStripMenuItem1.Name = "ExistênciasToolStripMenuItem1"
        Me.ExistênciasToolStripMenuItem1.Size = New System.Drawing.Size(231, 30)
        Me.ExistênciasToolStripMenuItem1.Text = "Existências"
        '
        'QuantidadesVendidasToolStripMenuItem1
        '
        Me.QuantidadesVendidasToolStripMenuItem1.Image = CType(resources.GetObject("QuantidadesVendidasToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.QuantidadesVendidasToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.QuantidadesVendidasToolStripMenuItem1.Name = "QuantidadesVendidasToolStripMenuItem1"
        Me.QuantidadesVendidasToolStripMenuItem1.Size = New System.Drawing.Size(231, 30)
        Me.QuantidadesVendidasToolStripMenuItem1.Text = "Quantidades vendidas"
        '
        'HistóricoDeExclusãoToolStripMenuItem
        '
        Me.HistóricoDeExclusãoToolStripMenuItem.Image = CType(resources.GetObject("HistóricoDeExclusãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HistóricoDeExclusãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HistóricoDeExclusãoToolStripMenuItem.Name = "HistóricoDeExclusãoToolStripMenuItem"
        Me.HistóricoDeExclusãoToolStripMenuItem.Size = New System.Drawing.Size(231, 30)
        Me.HistóricoDeExclusãoToolStripMenuItem.Text = "Histórico de exclusão"
        '
        'ProdutosEncomendadosToolStripMenuItem
        '
        Me.ProdutosEncomendadosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListarToolStripMenuItem})
        Me.ProdutosEncomendadosToolStripMenuItem.Image = CType(resources.GetObject("ProdutosEncomendadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProdutosEncomendadosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosEncomendadosToolStripMenuItem.Name = "ProdutosEncomendadosToolStripMenuItem"
        Me.ProdutosEncomendadosToolStripMenuItem.Size = New System.Drawing.Size(248, 30)
        Me.ProdutosEncomendadosToolStripMenuItem.Text = "Produtos encomendados"
        '
        'ListarToolStripMenuItem
        '
        Me.ListarToolStripMenuItem.Image = CType(resources.GetObject("ListarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListarToolStripMenuItem.Name = "ListarToolStripMenuItem"
        Me.ListarToolStripMenuItem.Size = New System.Drawing.Size(116, 30)
        Me.ListarToolStripMenuItem.Text = "Listar"
        '
        'QuantidadesVendidasToolStripMenuItem
        '
        Me.QuantidadesVendidasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModeloSimplesToolStripMenuItem1, Me.ModeloSimplesPeriódicoToolStripMenuItem, Me.ModeloComEstoqueToolStripMenuItem, Me.CálculoDaReceitaToolStripMenuItem, Me.ModeloComLucro1ToolStripMenuItem, Me.ModeloComLucro2ToolStripMenuItem})
        Me.QuantidadesVendidasToolStripMenuItem.Image = CType(resources.GetObject("QuantidadesVendidasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuantidadesVendidasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.QuantidadesVendidasToolStripMenuItem.Name = "QuantidadesVendidasToolStripMenuItem"
        Me.QuantidadesVendidasToolStripMenuItem.Size = New System.Drawing.Size(248, 30)
        Me.QuantidadesVendidasToolStripMenuItem.Text = "Quantidades vendidas"
        '
        'ModeloSimplesToolStripMenuItem1
        '
        Me.ModeloSimplesToolStripMenuItem1.Image = CType(resources.GetObject("ModeloSimplesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ModeloSimplesToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModeloSimplesToolStripMenuItem1.Name = "ModeloSimplesToolStripMenuItem1"
        Me.ModeloSimplesToolStripMenuItem1.Size = New System.Drawing.Size(249, 30)
        Me.ModeloSimplesToolStripMenuItem1.Text = "Modelo Simples"
        '
        'ModeloSimplesPeriódicoToolStripMenuItem
        '
        Me.ModeloSimplesPeriódicoToolStripMenuItem.Image = CType(resources.GetObject("ModeloSimplesPeriódicoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModeloSimplesPeriódicoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModeloSimplesPeriódicoToolStripMenuItem.Name = "ModeloSimplesPeriódicoToolStripMenuItem"
        Me.ModeloSimplesPeriódicoToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.ModeloSimplesPeriódicoToolStripMenuItem.Text = "Modelo Simples Periódico"
        '
        'ModeloComEstoqueToolStripMenuItem
        '
        Me.ModeloComEstoqueToolStripMenuItem.Image = CType(resources.GetObject("ModeloComEstoqueToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModeloComEstoqueToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModeloComEstoqueToolStripMenuItem.Name = "ModeloComEstoqueToolStripMenuItem"
        Me.ModeloComEstoqueToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.ModeloComEstoqueToolStripMenuItem.Text = "Modelo com Estoque"
        '
        'CálculoDaReceitaToolStripMenuItem
        '
        Me.CálculoDaReceitaToolStripMenuItem.Image = CType(resources.GetObject("CálculoDaReceitaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CálculoDaReceitaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CálculoDaReceitaToolStripMenuItem.Name = "CálculoDaReceitaToolStripMenuItem"
        Me.CálculoDaReceitaToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.CálculoDaReceitaToolStripMenuItem.Text = "Cálculo da receita"
        '
        'ModeloComLucro1ToolStripMenuItem
        '
        Me.ModeloComLucro1ToolStripMenuItem.Image = CType(resources.GetObject("ModeloComLucro1ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModeloComLucro1ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModeloComLucro1ToolStripMenuItem.Name = "ModeloComLucro1ToolStripMenuItem"
        Me.ModeloComLucro1ToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.ModeloComLucro1ToolStripMenuItem.Text = "Modelo com Lucro (1)"
        '
        'ModeloComLucro2ToolStripMenuItem
        '
        Me.ModeloComLucro2ToolStripMenuItem.Image = CType(resources.GetObject("ModeloComLucro2ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModeloComLucro2ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModeloComLucro2ToolStripMenuItem.Name = "ModeloComLucro2ToolStripMenuItem"
        Me.ModeloComLucro2ToolStripMenuItem.Size = New System.Drawing.Size(249, 30)
        Me.ModeloComLucro2ToolStripMenuItem.Text = "Modelo com Lucro (2)"
        '
        'ProdutosMaisVendidosToolStripMenuItem
        '
        Me.ProdutosMaisVendidosToolStripMenuItem.Image = CType(resources.GetObject("ProdutosMaisVendidosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProdutosMaisVendidosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosMaisVendidosToolStripMenuItem.Name = "ProdutosMaisVendidosToolStripMenuItem"
        Me.ProdutosMaisVendidosToolStripMenuItem.Size = New System.Drawing.Size(248, 30)
        Me.ProdutosMaisVendidosToolStripMenuItem.Text = "Produtos Mais vendidos"
        '
        'OutrosDocumentosToolStripMenuItem1
        '
        Me.OutrosDocumentosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InventárioComLucroToolStripMenuItem, Me.InventárioDeProdutosToolStripMenuItem, Me.VerInventáriosToolStripMenuItem})
        Me.OutrosDocumentosToolStripMenuItem1.Image = CType(resources.GetObject("OutrosDocumentosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OutrosDocumentosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutrosDocumentosToolStripMenuItem1.Name = "OutrosDocumentosToolStripMenuItem1"
        Me.OutrosDocumentosToolStripMenuItem1.Size = New System.Drawing.Size(248, 30)
        Me.OutrosDocumentosToolStripMenuItem1.Text = "Outros documentos"
        '
        'InventárioComLucroToolStripMenuItem
        '
        Me.InventárioComLucroToolStripMenuItem.Image = CType(resources.GetObject("InventárioComLucroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InventárioComLucroToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.InventárioComLucroToolStripMenuItem.Name = "InventárioComLucroToolStripMenuItem"
        Me.InventárioComLucroToolStripMenuItem.Size = New System.Drawing.Size(231, 30)
        Me.InventárioComLucroToolStripMenuItem.Text = "Inventário com Lucro"
        '
        'InventárioDeProdutosToolStripMenuItem
        '
        Me.InventárioDeProdutosToolStripMenuItem.Image = CType(resources.GetObject("InventárioDeProdutosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InventárioDeProdutosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.InventárioDeProdutosToolStripMenuItem.Name = "InventárioDeProdutosToolStripMenuItem"
        Me.InventárioDeProdutosToolStripMenuItem.Size = New System.Drawing.Size(231, 30)
        Me.InventárioDeProdutosToolStripMenuItem.Text = "Inventário de Produtos"
        '
        'VerInventáriosToolStripMenuItem
        '
        Me.VerInventáriosToolStripMenuItem.Name = "VerInventáriosToolStripMenuItem"
        Me.VerInventáriosToolStripMenuItem.Size = New System.Drawing.Size(231, 30)
        Me.VerInventáriosToolStripMenuItem.Text = "Ver Inventários"
        '
        'ServiçosToolStripMenuItem
        '
        Me.ServiçosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelaDePreçosToolStripMenuItem1, Me.MapaDeServiçosVendidosToolStripMenuItem})
        Me.ServiçosToolStripMenuItem.Image = CType(resources.GetObject("ServiçosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ServiçosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ServiçosToolStripMenuItem.Name = "ServiçosToolStripMenuItem"
        Me.ServiçosToolStripMenuItem.Size = New System.Drawing.Size(95, 28)
        Me.ServiçosToolStripMenuItem.Text = "Serviços"
        '
        'TabelaDePreçosToolStripMenuItem1
        '
        Me.TabelaDePreçosToolStripMenuItem1.Image = CType(resources.GetObject("TabelaDePreçosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.TabelaDePreçosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TabelaDePreçosToolStripMenuItem1.Name = "TabelaDePreçosToolStripMenuItem1"
        Me.TabelaDePreçosToolStripMenuItem1.Size = New System.Drawing.Size(262, 30)
        Me.TabelaDePreçosToolStripMenuItem1.Text = "Tabela de Preços"
        '
        'MapaDeServiçosVendidosToolStripMenuItem
        '
        Me.MapaDeServiçosVendidosToolStripMenuItem.Name = "MapaDeServiçosVendidosToolStripMenuItem"
        Me.MapaDeServiçosVendidosToolStripMenuItem.Size = New System.Drawing.Size(262, 30)
        Me.MapaDeServiçosVendidosToolStripMenuItem.Text = "Mapa de Serviços Vendidos"
        '
        'VendasToolStripMenuItem
        '
        Me.VendasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.MapaDePróFormasToolStripMenuItem, Me.MapaDeEncomendasToolStripMenuItem1, Me.ToolStripSeparator6, Me.MapaDeOrçamentosToolStripMenuItem1, Me.ToolStripSeparator1, Me.RecibosEmitidosToolStripMenuItem1, Me.NotasDeCréditoToolStripMenuItem, Me.ToolStripSeparator7, Me.AvançadoToolStripMenuItem, Me.OutrasOpçõesToolStripMenuItem, Me.ToolStripSeparator9})
        Me.VendasToolStripMenuItem.Image = CType(resources.GetObject("VendasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VendasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VendasToolStripMenuItem.Name = "VendasToolStripMenuItem"
        Me.VendasToolStripMenuItem.Size = New System.Drawing.Size(92, 28)
        Me.VendasToolStripMenuItem.Text = "Vendas"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(220, 6)
        '
        'MapaDePróFormasToolStripMenuItem
        '
        Me.MapaDePróFormasToolStripMenuItem.Name = "MapaDePróFormasToolStripMenuItem"
        Me.MapaDePróFormasToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.MapaDePróFormasToolStripMenuItem.Text = "Mapa de Pró-Formas"
        '
        'MapaDeEncomendasToolStripMenuItem1
        '
        Me.MapaDeEncomendasToolStripMenuItem1.Name = "MapaDeEncomendasToolStripMenuItem1"
        Me.MapaDeEncomendasToolStripMenuItem1.Size = New System.Drawing.Size(223, 22)
        Me.MapaDeEncomendasToolStripMenuItem1.Text = "Mapa de Encomendas"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(220, 6)
        '
        'MapaDeOrçamentosToolStripMenuItem1
        '
        Me.MapaDeOrçamentosToolStripMenuItem1.Name = "MapaDeOrçamentosToolStripMenuItem1"
        Me.MapaDeOrçamentosToolStripMenuItem1.Size = New System.Drawing.Size(223, 22)
        Me.MapaDeOrçamentosToolStripMenuItem1.Text = "Mapa de Orçamentos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(220, 6)
        '
        'RecibosEmitidosToolStripMenuItem1
        '
        Me.RecibosEmitidosToolStripMenuItem1.Name = "RecibosEmitidosToolStripMenuItem1"
        Me.RecibosEmitidosToolStripMenuItem1.Size = New System.Drawing.Size(223, 22)
        Me.RecibosEmitidosToolStripMenuItem1.Text = "Recibos Emitidos"
        '
        'NotasDeCréditoToolStripMenuItem
        '
        Me.NotasDeCréditoToolStripMenuItem.Name = "NotasDeCréditoToolStripMenuItem"
        Me.NotasDeCréditoToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.NotasDeCréditoToolStripMenuItem.Text = "Notas de Crédito"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(220, 6)
        '
        'AvançadoToolStripMenuItem
        '
        Me.AvançadoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApuramentoDeLucroToolStripMenuItem})
        Me.AvançadoToolStripMenuItem.Name = "AvançadoToolStripMenuItem"
        Me.AvançadoToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.AvançadoToolStripMenuItem.Text = "Avançado"
        '
        'ApuramentoDeLucroToolStripMenuItem
        '
        Me.ApuramentoDeLucroToolStripMenuItem.Name = "ApuramentoDeLucroToolStripMenuItem"
        Me.ApuramentoDeLucroToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ApuramentoDeLucroToolStripMenuItem.Text = "Apuramento de Lucro"
        '
        'OutrasOpçõesToolStripMenuItem
        '
        Me.OutrasOpçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameficaçãoToolStripMenuItem})
        Me.OutrasOpçõesToolStripMenuItem.Name = "OutrasOpçõesToolStripMenuItem"
        Me.OutrasOpçõesToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.OutrasOpçõesToolStripMenuItem.Text = "Outras Opções"
        '
        'GameficaçãoToolStripMenuItem
        '
        Me.GameficaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoBonusDoVendedorVendas, Me.botaoBonusDoVendedorPS, Me.botaoBonunusDoVendorGeral})
        Me.GameficaçãoToolStripMenuItem.Name = "GameficaçãoToolStripMenuItem"
        Me.GameficaçãoToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GameficaçãoToolStripMenuItem.Text = "Gameficação"
        '
        'botaoBonusDoVendedorVendas
        '
        Me.botaoBonusDoVendedorVendas.Name = "botaoBonusDoVendedorVendas"
        Me.botaoBonusDoVendedorVendas.Size = New System.Drawing.Size(253, 22)
        Me.botaoBonusDoVendedorVendas.Text = "Bónus de Vendas"
        '
        'botaoBonusDoVendedorPS
        '
        Me.botaoBonusDoVendedorPS.Name = "botaoBonusDoVendedorPS"
        Me.botaoBonusDoVendedorPS.Size = New System.Drawing.Size(253, 22)
        Me.botaoBonusDoVendedorPS.Text = "Bónus de P. Serviços"
        '
        'botaoBonunusDoVendorGeral
        '
        Me.botaoBonunusDoVendorGeral.Name = "botaoBonunusDoVendorGeral"
        Me.botaoBonunusDoVendorGeral.Size = New System.Drawing.Size(253, 22)
        Me.botaoBonunusDoVendorGeral.Text = "Bónus (Venda + P. Serviços)"
        Me.botaoBonunusDoVendorGeral.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(220, 6)
        '
        'TerceirosToolStripMenuItem
        '
        Me.TerceirosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientesToolStripMenuItem, Me.EstatísticaToolStripMenuItem})
        Me.TerceirosToolStripMenuItem.Image = CType(resources.GetObject("TerceirosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerceirosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TerceirosToolStripMenuItem.Name = "TerceirosToolStripMenuItem"
        Me.TerceirosToolStripMenuItem.Size = New System.Drawing.Size(95, 28)
        Me.TerceirosToolStripMenuItem.Text = "Clientes"
        '
        'ClientesToolStripMenuItem
        '
        Me.ClientesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListaDeClientesToolStripMenuItem, Me.TopDeClientesToolStripMenuItem})
        Me.ClientesToolStripMenuItem.Image = CType(resources.GetObject("ClientesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClientesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ClientesToolStripMenuItem.Name = "ClientesToolStripMenuItem"
        Me.ClientesToolStripMenuItem.Size = New System.Drawing.Size(148, 30)
        Me.ClientesToolStripMenuItem.Text = "Clientes"
        '
        'ListaDeClientesToolStripMenuItem
        '
        Me.ListaDeClientesToolStripMenuItem.Image = CType(resources.GetObject("ListaDeClientesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListaDeClientesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListaDeClientesToolStripMenuItem.Name = "ListaDeClientesToolStripMenuItem"
        Me.ListaDeClientesToolStripMenuItem.Size = New System.Drawing.Size(188, 30)
        Me.ListaDeClientesToolStripMenuItem.Text = "Lista de Clientes"
        '
        'TopDeClientesToolStripMenuItem
        '
        Me.TopDeClientesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NºDeComprasToolStripMenuItem1, Me.PorVolumeDeComprasToolStripMenuItem})
        Me.TopDeClientesToolStripMenuItem.Image = CType(resources.GetObject("TopDeClientesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TopDeClientesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TopDeClientesToolStripMenuItem.Name = "TopDeClientesToolStripMenuItem"
        Me.TopDeClientesToolStripMenuItem.Size = New System.Drawing.Size(188, 30)
        Me.TopDeClientesToolStripMenuItem.Text = "Top de Clientes"
        '
        'NºDeComprasToolStripMenuItem1
        '
        Me.NºDeComprasToolStripMenuItem1.Image = CType(resources.GetObject("NºDeComprasToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NºDeComprasToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NºDeComprasToolStripMenuItem1.Name = "NºDeComprasToolStripMenuItem1"
        Me.NºDeComprasToolStripMenuItem1.Size = New System.Drawing.Size(244, 30)
        Me.NºDeComprasToolStripMenuItem1.Text = "Nº de compras"
        '
        'PorVolumeDeComprasToolStripMenuItem
        '
        Me.PorVolumeDeComprasToolStripMenuItem.Image = CType(resources.GetObject("PorVolumeDeComprasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PorVolumeDeComprasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PorVolumeDeComprasToolStripMenuItem.Name = "PorVolumeDeComprasToolStripMenuItem"
        Me.PorVolumeDeComprasToolStripMenuItem.Size = New System.Drawing.Size(244, 30)
        Me.PorVolumeDeComprasToolStripMenuItem.Text = "Por Volume de Compras"
        '
        'EstatísticaToolStripMenuItem
        '
        Me.EstatísticaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TopDeClientesToolStripMenuItem1})
        Me.EstatísticaToolStripMenuItem.Name = "EstatísticaToolStripMenuItem"
        Me.EstatísticaToolStripMenuItem.Size = New System.Drawing.Size(148, 30)
        Me.EstatísticaToolStripMenuItem.Text = "Estatística"
        Me.EstatísticaToolStripMenuItem.Visible = False
        '
        'TopDeClientesToolStripMenuItem1
        '
        Me.TopDeClientesToolStripMenuItem1.Name = "TopDeClientesToolStripMenuItem1"
        Me.TopDeClientesToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.TopDeClientesToolStripMenuItem1.Text = "Top de Clientes"
        '
        'FornecedoresToolStripMenuItem1
        '
        Me.FornecedoresToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListaDeFornecedoresToolStripMenuItem})
        Me.FornecedoresToolStripMenuItem1.Image = CType(resources.GetObject("FornecedoresToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.FornecedoresToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FornecedoresToolStripMenuItem1.Name = "FornecedoresToolStripMenuItem1"
        Me.FornecedoresToolStripMenuItem1.Size = New System.Drawing.Size(130, 28)
        Me.FornecedoresToolStripMenuItem1.Text = "Fornecedores"
        '
        'ListaDeFornecedoresToolStripMenuItem
        '
        Me.ListaDeFornecedoresToolStripMenuItem.Image = CType(resources.GetObject("ListaDeFornecedoresToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListaDeFornecedoresToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListaDeFornecedoresToolStripMenuItem.Name = "ListaDeFornecedoresToolStripMenuItem"
        Me.ListaDeFornecedoresToolStripMenuItem.Size = New System.Drawing.Size(223, 30)
        Me.ListaDeFornecedoresToolStripMenuItem.Text = "Lista de Fornecedores"
        '
        'FiToolStripMenuItem
        '
        Me.FiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContasÀReceberToolStripMenuItem, Me.ContasÀPagarToolStripMenuItem, Me.ReceitasDeVendasToolStripMenuItem, Me.PagamentoDeImpostosToolStripMenuItem, Me.MapaDeRecibosEmitidosToolStripMenuItem, Me.NotasDeCréditoToolStripMenuItem1, Me.FacturaçãoToolStripMenuItem})
        Me.FiToolStripMenuItem.Image = CType(resources.GetObject("FiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FiToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FiToolStripMenuItem.Name = "FiToolStripMenuItem"
        Me.FiToolStripMenuItem.Size = New System.Drawing.Size(110, 28)
        Me.FiToolStripMenuItem.Text = "Financeiro"
        '
        'ContasÀReceberToolStripMenuItem
        '
        Me.ContasÀReceberToolStripMenuItem.Image = CType(resources.GetObject("ContasÀReceberToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContasÀReceberToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContasÀReceberToolStripMenuItem.Name = "ContasÀReceberToolStripMenuItem"
        Me.ContasÀReceberToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.ContasÀReceberToolStripMenuItem.Text = "Contas à Receber"
        '
        'ContasÀPagarToolStripMenuItem
        '
        Me.ContasÀPagarToolStripMenuItem.Image = CType(resources.GetObject("ContasÀPagarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContasÀPagarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContasÀPagarToolStripMenuItem.Name = "ContasÀPagarToolStripMenuItem"
        Me.ContasÀPagarToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.ContasÀPagarToolStripMenuItem.Text = "Contas à Pagar"
        '
        'ReceitasDeVendasToolStripMenuItem
        '
        Me.ReceitasDeVendasToolStripMenuItem.Image = CType(resources.GetObject("ReceitasDeVendasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReceitasDeVendasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReceitasDeVendasToolStripMenuItem.Name = "ReceitasDeVendasToolStripMenuItem"
        Me.ReceitasDeVendasToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.ReceitasDeVendasToolStripMenuItem.Text = "Receitas de Vendas"
        '
        'PagamentoDeImpostosToolStripMenuItem
        '
        Me.PagamentoDeImpostosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostoDeSeloToolStripMenuItem, Me.ImpostoIndustrialToolStripMenuItem})
        Me.PagamentoDeImpostosToolStripMenuItem.Image = CType(resources.GetObject("PagamentoDeImpostosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PagamentoDeImpostosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PagamentoDeImpostosToolStripMenuItem.Name = "PagamentoDeImpostosToolStripMenuItem"
        Me.PagamentoDeImpostosToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.PagamentoDeImpostosToolStripMenuItem.Text = "Pagamento de Impostos"
        Me.PagamentoDeImpostosToolStripMenuItem.Visible = False
        '
        'ImpostoDeSeloToolStripMenuItem
        '
        Me.ImpostoDeSeloToolStripMenuItem.Image = CType(resources.GetObject("ImpostoDeSeloToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImpostoDeSeloToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImpostoDeSeloToolStripMenuItem.Name = "ImpostoDeSeloToolStripMenuItem"
        Me.ImpostoDeSeloToolStripMenuItem.Size = New System.Drawing.Size(198, 30)
        Me.ImpostoDeSeloToolStripMenuItem.Text = "Imposto de Selo"
        '
        'ImpostoIndustrialToolStripMenuItem
        '
        Me.ImpostoIndustrialToolStripMenuItem.Image = CType(resources.GetObject("ImpostoIndustrialToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImpostoIndustrialToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImpostoIndustrialToolStripMenuItem.Name = "ImpostoIndustrialToolStripMenuItem"
        Me.ImpostoIndustrialToolStripMenuItem.Size = New System.Drawing.Size(198, 30)
        Me.ImpostoIndustrialToolStripMenuItem.Text = "Imposto Industrial"
        '
        'MapaDeRecibosEmitidosToolStripMenuItem
        '
        Me.MapaDeRecibosEmitidosToolStripMenuItem.Image = CType(resources.GetObject("MapaDeRecibosEmitidosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MapaDeRecibosEmitidosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaDeRecibosEmitidosToolStripMenuItem.Name = "MapaDeRecibosEmitidosToolStripMenuItem"
        Me.MapaDeRecibosEmitidosToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.MapaDeRecibosEmitidosToolStripMenuItem.Text = "Recibos emitidos"
        '
        'NotasDeCréditoToolStripMenuItem1
        '
        Me.NotasDeCréditoToolStripMenuItem1.Image = CType(resources.GetObject("NotasDeCréditoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NotasDeCréditoToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NotasDeCréditoToolStripMenuItem1.Name = "NotasDeCréditoToolStripMenuItem1"
        Me.NotasDeCréditoToolStripMenuItem1.Size = New System.Drawing.Size(245, 30)
        Me.NotasDeCréditoToolStripMenuItem1.Text = "Notas de Crédito"
        '
        'RHumanosToolStripMenuItem
        '
        Me.RHumanosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MapaDeFuncionáriosToolStripMenuItem, Me.MapaDeCandidatosToolStripMenuItem, Me.ToolStripSeparator4, Me.DocumentosEmitidosToolStripMenuItem, Me.ToolStripSeparator5})
        Me.RHumanosToolStripMenuItem.Image = CType(resources.GetObject("RHumanosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RHumanosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RHumanosToolStripMenuItem.Name = "RHumanosToolStripMenuItem"
        Me.RHumanosToolStripMenuItem.Size = New System.Drawing.Size(121, 28)
        Me.RHumanosToolStripMenuItem.Text = "R. Humanos"
        '
        'MapaDeFuncionáriosToolStripMenuItem
        '
        Me.MapaDeFuncionáriosToolStripMenuItem.Image = CType(resources.GetObject("MapaDeFuncionáriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MapaDeFuncionáriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaDeFuncionáriosToolStripMenuItem.Name = "MapaDeFuncionáriosToolStripMenuItem"
        Me.MapaDeFuncionáriosToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.MapaDeFuncionáriosToolStripMenuItem.Text = "Mapa de Funcionários"
        '
        'MapaDeCandidatosToolStripMenuItem
        '
        Me.MapaDeCandidatosToolStripMenuItem.Image = CType(resources.GetObject("MapaDeCandidatosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MapaDeCandidatosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaDeCandidatosToolStripMenuItem.Name = "MapaDeCandidatosToolStripMenuItem"
        Me.MapaDeCandidatosToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.MapaDeCandidatosToolStripMenuItem.Text = "Mapa de Candidatos"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(224, 6)
        '
        'DocumentosEmitidosToolStripMenuItem
        '
        Me.DocumentosEmitidosToolStripMenuItem.Image = CType(resources.GetObject("DocumentosEmitidosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DocumentosEmitidosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DocumentosEmitidosToolStripMenuItem.Name = "DocumentosEmitidosToolStripMenuItem"
        Me.DocumentosEmitidosToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.DocumentosEmitidosToolStripMenuItem.Text = "Documentos Emitidos"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(224, 6)
        '
        'EmpresaToolStripMenuItem
        '
        Me.EmpresaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerFichaDaEmpresaToolStripMenuItem})
        Me.EmpresaToolStripMenuItem.Image = CType(resources.GetObject("EmpresaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EmpresaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EmpresaToolStripMenuItem.Name = "EmpresaToolStripMenuItem"
        Me.EmpresaToolStripMenuItem.Size = New System.Drawing.Size(99, 28)
        Me.EmpresaToolStripMenuItem.Text = "Empresa"
        '
        'VerFichaDaEmpresaToolStripMenuItem
        '
        Me.VerFichaDaEmpresaToolStripMenuItem.Image = CType(resources.GetObject("VerFichaDaEmpresaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerFichaDaEmpresaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerFichaDaEmpresaToolStripMenuItem.Name = "VerFichaDaEmpresaToolStripMenuItem"
        Me.VerFichaDaEmpresaToolStripMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.VerFichaDaEmpresaToolStripMenuItem.Text = "Ver Ficha da Empresa"
        '
        'menuExposicao
        '
        Me.menuExposicao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnviarEmailToolStripMenuItem, Me.OutrosDocumentosToolStripMenuItem, Me.OMeuRelatórioDeVendasToolStripMenuItem, Me.FicheiroSaftToolStripMenuItem, Me.RecibosEmitidosToolStripMenuItem, Me.NotasERecibosToolStripMenuItem, Me.VerPivilégiosDeUsuários1ToolStripMenuItem, Me.VerPrivilégiosDeUsuários1ToolStripMenuItem, Me.DocumentosPorLançarToolStripMenuItem, Me.HistóricoDeIventáriosToolStripMenuItem, Me.NenuINVENTÁRIOToolStripMenuItem, Me.TodosTurnosToolStripMenuItem})
        Me.menuExposicao.Name = "menuExposicao"
        Me.menuExposicao.Size = New System.Drawing.Size(85, 28)
        Me.menuExposicao.Text = "Exposição"
        '
        'EnviarEmailToolStripMenuItem
        '
        Me.EnviarEmailToolStripMenuItem.Name = "EnviarEmailToolStripMenuItem"
        Me.EnviarEmailToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.EnviarEmailToolStripMenuItem.Text = "Enviar email"
        '
        'OutrosDocumentosToolStripMenuItem
        '
        Me.OutrosDocumentosToolStripMenuItem.Name = "OutrosDocumentosToolStripMenuItem"
        Me.OutrosDocumentosToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.OutrosDocumentosToolStripMenuItem.Text = "Outros documentos"
        '
        'OMeuRelatórioDeVendasToolStripMenuItem
        '
        Me.OMeuRelatórioDeVendasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetalhadoToolStripMenuItem, Me.SintéticoToolStripMenuItem})
        Me.OMeuRelatórioDeVendasToolStripMenuItem.Name = "OMeuRelatórioDeVendasToolStripMenuItem"
        Me.OMeuRelatórioDeVendasToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.OMeuRelatórioDeVendasToolStripMenuItem.Text = "O meu relatório de vendas"
        '
        'DetalhadoToolStripMenuItem
        '
        Me.DetalhadoToolStripMenuItem.Name = "DetalhadoToolStripMenuItem"
        Me.DetalhadoToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.DetalhadoToolStripMenuItem.Text = "Detalhado"
        '
        'SintéticoToolStripMenuItem
        '
        Me.SintéticoToolStripMenuItem.Name = "SintéticoToolStripMenuItem"
        Me.SintéticoToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SintéticoToolStripMenuItem.Text = "Sintético"
        '
        'FicheiroSaftToolStripMenuItem
        '
        Me.FicheiroSaftToolStripMenuItem.Name = "FicheiroSaftToolStripMenuItem"
        Me.FicheiroSaftToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.FicheiroSaftToolStripMenuItem.Text = "Ficheiro saft"
        '
        'RecibosEmitidosToolStripMenuItem
        '
        Me.RecibosEmitidosToolStripMenuItem.Name = "RecibosEmitidosToolStripMenuItem"
        Me.RecibosEmitidosToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.RecibosEmitidosToolStripMenuItem.Text = "Recibos emitidos"
        '
        'NotasERecibosToolStripMenuItem
        '
        Me.NotasERecibosToolStripMenuItem.Name = "NotasERecibosToolStripMenuItem"
        Me.NotasERecibosToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.NotasERecibosToolStripMenuItem.Text = "Notas e recibos"
        '
        'VerPivilégiosDeUsuários1ToolStripMenuItem
        '
        Me.VerPivilégiosDeUsuários1ToolStripMenuItem.Name = "VerPivilégiosDeUsuários1ToolStripMenuItem"
        Me.VerPivilégiosDeUsuários1ToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.VerPivilégiosDeUsuários1ToolStripMenuItem.Text = "Ver Privilégios de Usuários (1)"
        '
        'VerPrivilégiosDeUsuários1ToolStripMenuItem
        '
        Me.VerPrivilégiosDeUsuários1ToolStripMenuItem.Name = "VerPrivilégiosDeUsuários1ToolStripMenuItem"
        Me.VerPrivilégiosDeUsuários1ToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.VerPrivilégiosDeUsuários1ToolStripMenuItem.Text = "Ver Privilégios de Usuários (2)"
        '
        'DocumentosPorLançarToolStripMenuItem
        '
        Me.DocumentosPorLançarToolStripMenuItem.Name = "DocumentosPorLançarToolStripMenuItem"
        Me.DocumentosPorLançarToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.DocumentosPorLançarToolStripMenuItem.Text = "Documentos por lançar"
        '
        'HistóricoDeIventáriosToolStripMenuItem
        '
        Me.HistóricoDeIventáriosToolStripMenuItem.Name = "HistóricoDeIventáriosToolStripMenuItem"
        Me.HistóricoDeIventáriosToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.HistóricoDeIventáriosToolStripMenuItem.Text = "Histórico de Iventários"
        '
        'NenuINVENTÁRIOToolStripMenuItem
        '
        Me.NenuINVENTÁRIOToolStripMenuItem.Name = "NenuINVENTÁRIOToolStripMenuItem"
        Me.NenuINVENTÁRIOToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.NenuINVENTÁRIOToolStripMenuItem.Text = "Nenu INVENTÁRIO"
        '
        'TodosTurnosToolStripMenuItem
        '
        Me.TodosTurnosToolStripMenuItem.Name = "TodosTurnosToolStripMenuItem"
        Me.TodosTurnosToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.TodosTurnosToolStripMenuItem.Text = "Todos Turnos"
        '
        'FacturaçãoToolStripMenuItem
        '
        Me.FacturaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoTodosDocumentosDeFacturacao})
        Me.FacturaçãoToolStripMenuItem.Image = CType(resources.GetObject("FacturaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FacturaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FacturaçãoToolStripMenuItem.Name = "FacturaçãoToolStripMenuItem"
        Me.FacturaçãoToolStripMenuItem.Size = New System.Drawing.Size(245, 30)
        Me.FacturaçãoToolStripMenuItem.Text = "Facturação"
        '
        'botaoTodosDocumentosDeFacturacao
        '
        Me.botaoTodosDocumentosDeFacturacao.Image = CType(resources.GetObject("botaoTodosDocumentosDeFacturacao.Image"), System.Drawing.Image)
        Me.botaoTodosDocumentosDeFacturacao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoTodosDocumentosDeFacturacao.Name = "botaoTodosDocumentosDeFacturacao"
        Me.botaoTodosDocumentosDeFacturacao.Size = New System.Drawing.Size(308, 30)
        Me.botaoTodosDocumentosDeFacturacao.Text = "Todos Documentos de Facturação"
        '
        'FrmPainelDeControloM3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1338, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPainelDeControloM3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PAINEL DE RELATÓRIOS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentro.ResumeLayout(False)
        Me.contentorSala.ResumeLayout(False)
        Me.contentorSala.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.rodapeAccess.ResumeLayout(False)
        Me.rodapeAccess.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.contentorEsquerda.ResumeLayout(False)
        Me.contentorEsquerda.PerformLayout()
        Me.menuCompleto.ResumeLayout(False)
        Me.menuCompleto.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
