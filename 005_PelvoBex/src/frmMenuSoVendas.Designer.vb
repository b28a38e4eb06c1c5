Partial Class frmMenuSoVendas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSoVendas))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNossaCaixaExiste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataDeHoje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstadoDaCaixaIngles = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstadoDaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataUltimoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMinhaCaixaExiste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodpeEstadoMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAccess = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEpEstaConfigurada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeDeUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMegaMenu = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaTituloMenu = New System.Windows.Forms.Panel()
        Me.legendaCabecalho = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoInicio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoVendas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoFacturasProForma = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoEncomendas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoProdutos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuClientes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuFornecedor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoVoltar = New System.Windows.Forms.ToolStripButton()
        Me.botaoVoltarSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoReiniciar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MudarDeUtilizadorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SEGURANÇAToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrocarMinhaSenhaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CópiaDeSegurançaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoFecharTurno = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoAbrirTurno1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoCefharYurno1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoQuantoRecebi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PainelDeControloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.SistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDeProdEncomendadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosVendidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaCoStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubMenuDocumentosDeVenda = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoRelatorioFT = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoRelatorioPF = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoRelatorioEnco = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvançadoAdministradorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsMinhasVendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SintéticoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResumidoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetalhadoCashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TodosDocumentosDeFacturaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AJUDAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculadoraParaIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.subMenuRegisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreOAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManutençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExposiçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatórioDeBaixaDeStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApuramentoDeLucroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutoApuramentoDeLucro2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefiniçõesComerciaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerirCategoriasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerPrivilégiosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PainelDeControloProgramadorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentosPorLançarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.legendaInfoTurno = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
        Me.MuitoDetalhadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentro.SuspendLayout()
        Me.contentorSala.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.rodapeAccess.SuspendLayout()
        Me.legendaTituloMenu.SuspendLayout()
        Me.contentorEsquerda.SuspendLayout()
        Me.menuCompleto.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(1224, 741)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1224, 704)
        Me.Panel3.TabIndex = 1
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1224, 704)
        Me.contentorGeral.TabIndex = 1
        '
        'contentorCentro
        '
        Me.contentorCentro.BackColor = System.Drawing.Color.Transparent
        Me.contentorCentro.Controls.Add(Me.contentorSala)
        Me.contentorCentro.Controls.Add(Me.legendaTituloMenu)
        Me.contentorCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentro.Location = New System.Drawing.Point(159, 0)
        Me.contentorCentro.Name = "contentorCentro"
        Me.contentorCentro.Size = New System.Drawing.Size(1065, 704)
        Me.contentorCentro.TabIndex = 2
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.Color.Transparent
        Me.contentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contentorSala.Controls.Add(Me.rodape4)
        Me.contentorSala.Controls.Add(Me.rodapeAccess)
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 28)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(1065, 676)
        Me.contentorSala.TabIndex = 2
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel12, Me.rodapeNossaCaixaExiste, Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataDeHoje, Me.ToolStripStatusLabel10, Me.rodapeEstadoDaCaixaIngles, Me.ToolStripStatusLabel4, Me.rodapeEstadoDaCaixa, Me.ToolStripStatusLabel3, Me.rodapeDataUltimoDocumento, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel11, Me.rodapeMinhaCaixaExiste, Me.ToolStripStatusLabel6, Me.rodapeIdMinhaCaixa, Me.ToolStripStatusLabel9, Me.rodapeDataMinhaCaixa, Me.ToolStripStatusLabel8, Me.rodpeEstadoMinhaCaixa})
        Me.rodape4.Location = New System.Drawing.Point(0, 628)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(1061, 22)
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
        Me.rodapeAccess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel15, Me.rodapeNomeFuncionario, Me.ToolStripStatusLabel16, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel18, Me.rodapeEpEstaConfigurada, Me.ToolStripStatusLabel13, Me.rodapeNomeDeUsuario, Me.ToolStripStatusLabel14, Me.rodapeMegaMenu})
        Me.rodapeAccess.Location = New System.Drawing.Point(0, 650)
        Me.rodapeAccess.Name = "rodapeAccess"
        Me.rodapeAccess.Size = New System.Drawing.Size(1061, 22)
        Me.rodapeAccess.TabIndex = 20
        Me.rodapeAccess.Text = "StatusStrip2"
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
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(104, 17)
        Me.ToolStripStatusLabel13.Text = "Nome de usuário: "
        '
        'rodapeNomeDeUsuario
        '
        Me.rodapeNomeDeUsuario.Name = "rodapeNomeDeUsuario"
        Me.rodapeNomeDeUsuario.Size = New System.Drawing.Size(34, 17)
        Me.rodapeNomeDeUsuario.Text = "Vazio"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(77, 17)
        Me.ToolStripStatusLabel14.Text = "Mega Menu: "
        '
        'rodapeMegaMenu
        '
        Me.rodapeMegaMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMegaMenu.ForeColor = System.Drawing.Color.Red
        Me.rodapeMegaMenu.Name = "rodapeMegaMenu"
        Me.rodapeMegaMenu.Size = New System.Drawing.Size(37, 17)
        Me.rodapeMegaMenu.Text = "Login"
        '
        'legendaTituloMenu
        '
        Me.legendaTituloMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.legendaTituloMenu.Controls.Add(Me.legendaCabecalho)
        Me.legendaTituloMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaTituloMenu.Location = New System.Drawing.Point(0, 0)
        Me.legendaTituloMenu.Name = "legendaTituloMenu"
        Me.legendaTituloMenu.Size = New System.Drawing.Size(1065, 28)
        Me.legendaTituloMenu.TabIndex = 1
        '
        'legendaCabecalho
        '
        Me.legendaCabecalho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaCabecalho.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCabecalho.ForeColor = System.Drawing.Color.White
        Me.legendaCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.legendaCabecalho.Name = "legendaCabecalho"
        Me.legendaCabecalho.Size = New System.Drawing.Size(1065, 28)
        Me.legendaCabecalho.TabIndex = 0
        Me.legendaCabecalho.Text = "LEGENDA"
        Me.legendaCabecalho.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorEsquerda
        '
        Me.contentorEsquerda.BackColor = System.Drawing.Color.White
        Me.contentorEsquerda.Controls.Add(Me.menuCompleto)
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(159, 704)
        Me.contentorEsquerda.TabIndex = 1
        '
        'menuCompleto
        '
        Me.menuCompleto.Dock = System.Windows.Forms.DockStyle.Left
        Me.menuCompleto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCompleto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.botaoInicio, Me.ToolStripSeparator6, Me.botaoVendas, Me.ToolStripSeparator4, Me.botaoFacturasProForma, Me.ToolStripSeparator5, Me.botaoEncomendas, Me.ToolStripSeparator9, Me.botaoProdutos, Me.ToolStripSeparator12, Me.menuClientes, Me.ToolStripSeparator1, Me.menuFornecedor, Me.ToolStripSeparator11, Me.botaoVoltar, Me.botaoVoltarSeparador})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(130, 704)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(127, 6)
        '
        'botaoInicio
        '
        Me.botaoInicio.Image = CType(resources.GetObject("botaoInicio.Image"), System.Drawing.Image)
        Me.botaoInicio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoInicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoInicio.Name = "botaoInicio"
        Me.botaoInicio.Size = New System.Drawing.Size(127, 56)
        Me.botaoInicio.Text = "INÍCIO"
        Me.botaoInicio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(127, 6)
        '
        'botaoVendas
        '
        Me.botaoVendas.Image = CType(resources.GetObject("botaoVendas.Image"), System.Drawing.Image)
        Me.botaoVendas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVendas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoVendas.Name = "botaoVendas"
        Me.botaoVendas.Size = New System.Drawing.Size(127, 56)
        Me.botaoVendas.Text = "FACTURAS"
        Me.botaoVendas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoVendas.ToolTipText = "Abrir painel de vendas"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(127, 6)
        '
        'botaoFacturasProForma
        '
        Me.botaoFacturasProForma.Image = CType(resources.GetObject("botaoFacturasProForma.Image"), System.Drawing.Image)
        Me.botaoFacturasProForma.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoFacturasProForma.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.botaoFacturasProForma.Name = "botaoFacturasProForma"
        Me.botaoFacturasProForma.Size = New System.Drawing.Size(127, 56)
        Me.botaoFacturasProForma.Text = "PRÓ-FORMAS"
        Me.botaoFacturasProForma.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoFacturasProForma.ToolTipText = "Ir para facturas pró-formas"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(127, 6)
        '
        'botaoEncomendas
        '
        Me.botaoEncomendas.Image = CType(resources.GetObject("botaoEncomendas.Image"), System.Drawing.Image)
        Me.botaoEncomendas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoEncomendas.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.botaoEncomendas.Name = "botaoEncomendas"
        Me.botaoEncomendas.Size = New System.Drawing.Size(127, 56)
        Me.botaoEncomendas.Text = "ENCOMENDAS"
        Me.botaoEncomendas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoEncomendas.ToolTipText = "Ir para encomendas"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(127, 6)
        Me.ToolStripSeparator9.Visible = False
        '
        'botaoProdutos
        '
        Me.botaoProdutos.Image = CType(resources.GetObject("botaoProdutos.Image"), System.Drawing.Image)
        Me.botaoProdutos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoProdutos.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.botaoProdutos.Name = "botaoProdutos"
        Me.botaoProdutos.Size = New System.Drawing.Size(127, 56)
        Me.botaoProdutos.Text = "PRODUTOS"
        Me.botaoProdutos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoProdutos.ToolTipText = "Ir em Gerir produtos"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(127, 6)
        '
        'menuClientes
        '
        Me.menuClientes.Image = CType(resources.GetObject("menuClientes.Image"), System.Drawing.Image)
        Me.menuClientes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuClientes.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.menuClientes.Name = "menuClientes"
        Me.menuClientes.Size = New System.Drawing.Size(127, 56)
        Me.menuClientes.Text = "CLIENTES"
        Me.menuClientes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuClientes.ToolTipText = "Ir para encomendas"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'menuFornecedor
        '
        Me.menuFornecedor.Image = CType(resources.GetObject("menuFornecedor.Image"), System.Drawing.Image)
        Me.menuFornecedor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuFornecedor.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.menuFornecedor.Name = "menuFornecedor"
        Me.menuFornecedor.Size = New System.Drawing.Size(127, 56)
        Me.menuFornecedor.Text = "FORNECEDORES"
        Me.menuFornecedor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuFornecedor.ToolTipText = "Ir para encomendas"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(127, 6)
        '
        'botaoVoltar
        '
        Me.botaoVoltar.Image = CType(resources.GetObject("botaoVoltar.Image"), System.Drawing.Image)
        Me.botaoVoltar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoVoltar.Name = "botaoVoltar"
        Me.botaoVoltar.Size = New System.Drawing.Size(127, 56)
        Me.botaoVoltar.Text = "VOLTAR"
        Me.botaoVoltar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoVoltar.ToolTipText = "Voltar para o mega-menu"
        '
        'botaoVoltarSeparador
        '
        Me.botaoVoltarSeparador.Name = "botaoVoltarSeparador"
        Me.botaoVoltarSeparador.Size = New System.Drawing.Size(127, 6)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1224, 37)
        Me.Panel2.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MenuStrip1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1038, 37)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.SistemaToolStripMenuItem, Me.AJUDAToolStripMenuItem, Me.ExposiçãoToolStripMenuItem, Me.ToolStripMenuItem1, Me.legendaInfoTurno})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1038, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator7, Me.botaoReiniciar2, Me.botaoSair, Me.botaoReiniciar, Me.MudarDeUtilizadorToolStripMenuItem, Me.ToolStripSeparator3, Me.SEGURANÇAToolStripMenuItem1, Me.botaoFecharTurno, Me.ToolStripSeparator2, Me.PainelDeControloToolStripMenuItem, Me.ToolStripSeparator8})
        Me.AplicaçãoToolStripMenuItem.Image = CType(resources.GetObject("AplicaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AplicaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AplicaçãoToolStripMenuItem.Name = "AplicaçãoToolStripMenuItem"
        Me.AplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(136, 28)
        Me.AplicaçãoToolStripMenuItem.Text = "APLICAÇÃO"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(258, 6)
        '
        'botaoReiniciar2
        '
        Me.botaoReiniciar2.Image = CType(resources.GetObject("botaoReiniciar2.Image"), System.Drawing.Image)
        Me.botaoReiniciar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciar2.Name = "botaoReiniciar2"
        Me.botaoReiniciar2.Size = New System.Drawing.Size(261, 30)
        Me.botaoReiniciar2.Text = "Mudar de aplicativo"
        '
        'botaoSair
        '
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(261, 30)
        Me.botaoSair.Text = "Sair do Aplicativo"
        '
        'botaoReiniciar
        '
        Me.botaoReiniciar.Image = CType(resources.GetObject("botaoReiniciar.Image"), System.Drawing.Image)
        Me.botaoReiniciar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciar.Name = "botaoReiniciar"
        Me.botaoReiniciar.Size = New System.Drawing.Size(261, 30)
        Me.botaoReiniciar.Text = "Reiniciar aplicativo"
        '
        'MudarDeUtilizadorToolStripMenuItem
        '
        Me.MudarDeUtilizadorToolStripMenuItem.Image = CType(resources.GetObject("MudarDeUtilizadorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MudarDeUtilizadorToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MudarDeUtilizadorToolStripMenuItem.Name = "MudarDeUtilizadorToolStripMenuItem"
        Me.MudarDeUtilizadorToolStripMenuItem.Size = New System.Drawing.Size(261, 30)
        Me.MudarDeUtilizadorToolStripMenuItem.Text = "Mudar de Utilizador"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(258, 6)
        '
        'SEGURANÇAToolStripMenuItem1
        '
        Me.SEGURANÇAToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrocarMinhaSenhaToolStripMenuItem1, Me.CópiaDeSegurançaToolStripMenuItem1})
        Me.SEGURANÇAToolStripMenuItem1.Image = CType(resources.GetObject("SEGURANÇAToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SEGURANÇAToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SEGURANÇAToolStripMenuItem1.Name = "SEGURANÇAToolStripMenuItem1"
        Me.SEGURANÇAToolStripMenuItem1.Size = New System.Drawing.Size(261, 30)
        Me.SEGURANÇAToolStripMenuItem1.Text = "Segurança"
        '
        'TrocarMinhaSenhaToolStripMenuItem1
        '
        Me.TrocarMinhaSenhaToolStripMenuItem1.Image = CType(resources.GetObject("TrocarMinhaSenhaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.TrocarMinhaSenhaToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TrocarMinhaSenhaToolStripMenuItem1.Name = "TrocarMinhaSenhaToolStripMenuItem1"
        Me.TrocarMinhaSenhaToolStripMenuItem1.Size = New System.Drawing.Size(238, 30)
        Me.TrocarMinhaSenhaToolStripMenuItem1.Text = "Trocar minha senha"
        '
        'CópiaDeSegurançaToolStripMenuItem1
        '
        Me.CópiaDeSegurançaToolStripMenuItem1.Image = CType(resources.GetObject("CópiaDeSegurançaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.CópiaDeSegurançaToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CópiaDeSegurançaToolStripMenuItem1.Name = "CópiaDeSegurançaToolStripMenuItem1"
        Me.CópiaDeSegurançaToolStripMenuItem1.Size = New System.Drawing.Size(238, 30)
        Me.CópiaDeSegurançaToolStripMenuItem1.Text = "Cópia de segurança"
        '
        'botaoFecharTurno
        '
        Me.botaoFecharTurno.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoAbrirTurno1, Me.botaoCefharYurno1, Me.botaoQuantoRecebi})
        Me.botaoFecharTurno.Image = CType(resources.GetObject("botaoFecharTurno.Image"), System.Drawing.Image)
        Me.botaoFecharTurno.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoFecharTurno.Name = "botaoFecharTurno"
        Me.botaoFecharTurno.Size = New System.Drawing.Size(261, 30)
        Me.botaoFecharTurno.Text = "O meu Turno de Vendas"
        '
        'botaoAbrirTurno1
        '
        Me.botaoAbrirTurno1.Image = CType(resources.GetObject("botaoAbrirTurno1.Image"), System.Drawing.Image)
        Me.botaoAbrirTurno1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoAbrirTurno1.Name = "botaoAbrirTurno1"
        Me.botaoAbrirTurno1.Size = New System.Drawing.Size(258, 30)
        Me.botaoAbrirTurno1.Text = "Abrir o meu Turno"
        '
        'botaoCefharYurno1
        '
        Me.botaoCefharYurno1.Image = CType(resources.GetObject("botaoCefharYurno1.Image"), System.Drawing.Image)
        Me.botaoCefharYurno1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoCefharYurno1.Name = "botaoCefharYurno1"
        Me.botaoCefharYurno1.Size = New System.Drawing.Size(258, 30)
        Me.botaoCefharYurno1.Text = "Fechar meu turno"
        '
        'botaoQuantoRecebi
        '
        Me.botaoQuantoRecebi.Image = CType(resources.GetObject("botaoQuantoRecebi.Image"), System.Drawing.Image)
        Me.botaoQuantoRecebi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoQuantoRecebi.Name = "botaoQuantoRecebi"
        Me.botaoQuantoRecebi.Size = New System.Drawing.Size(258, 30)
        Me.botaoQuantoRecebi.Text = "Quanto eu Recebi Hoje"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(258, 6)
        '
        'PainelDeControloToolStripMenuItem
        '
        Me.PainelDeControloToolStripMenuItem.Image = CType(resources.GetObject("PainelDeControloToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PainelDeControloToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PainelDeControloToolStripMenuItem.Name = "PainelDeControloToolStripMenuItem"
        Me.PainelDeControloToolStripMenuItem.Size = New System.Drawing.Size(261, 30)
        Me.PainelDeControloToolStripMenuItem.Text = "Painel de controlo"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(258, 6)
        '
        'SistemaToolStripMenuItem
        '
        Me.SistemaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProdutosToolStripMenuItem, Me.SubMenuDocumentosDeVenda, Me.AvançadoAdministradorToolStripMenuItem, Me.AsMinhasVendasToolStripMenuItem})
        Me.SistemaToolStripMenuItem.Image = CType(resources.GetObject("SistemaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SistemaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SistemaToolStripMenuItem.Name = "SistemaToolStripMenuItem"
        Me.SistemaToolStripMenuItem.Size = New System.Drawing.Size(132, 28)
        Me.SistemaToolStripMenuItem.Text = "RELATÓRIOS"
        '
        'ProdutosToolStripMenuItem
        '
        Me.ProdutosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelasToolStripMenuItem, Me.ListaDeProdEncomendadosToolStripMenuItem, Me.ProdutosVendidosToolStripMenuItem})
        Me.ProdutosToolStripMenuItem.Image = CType(resources.GetObject("ProdutosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProdutosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosToolStripMenuItem.Name = "ProdutosToolStripMenuItem"
        Me.ProdutosToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.ProdutosToolStripMenuItem.Text = "Produtos"
        '
        'TabelasToolStripMenuItem
        '
        Me.TabelasToolStripMenuItem.Image = CType(resources.GetObject("TabelasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TabelasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TabelasToolStripMenuItem.Name = "TabelasToolStripMenuItem"
        Me.TabelasToolStripMenuItem.Size = New System.Drawing.Size(269, 30)
        Me.TabelasToolStripMenuItem.Text = "Tabelas de preços"
        '
        'ListaDeProdEncomendadosToolStripMenuItem
        '
        Me.ListaDeProdEncomendadosToolStripMenuItem.Image = CType(resources.GetObject("ListaDeProdEncomendadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListaDeProdEncomendadosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListaDeProdEncomendadosToolStripMenuItem.Name = "ListaDeProdEncomendadosToolStripMenuItem"
        Me.ListaDeProdEncomendadosToolStripMenuItem.Size = New System.Drawing.Size(269, 30)
        Me.ListaDeProdEncomendadosToolStripMenuItem.Text = "Produtos Encomendados"
        '
        'ProdutosVendidosToolStripMenuItem
        '
        Me.ProdutosVendidosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListaNormalToolStripMenuItem, Me.ListaCoStockToolStripMenuItem})
        Me.ProdutosVendidosToolStripMenuItem.Image = CType(resources.GetObject("ProdutosVendidosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProdutosVendidosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosVendidosToolStripMenuItem.Name = "ProdutosVendidosToolStripMenuItem"
        Me.ProdutosVendidosToolStripMenuItem.Size = New System.Drawing.Size(269, 30)
        Me.ProdutosVendidosToolStripMenuItem.Text = "Produtos Vendidos"
        '
        'ListaNormalToolStripMenuItem
        '
        Me.ListaNormalToolStripMenuItem.Name = "ListaNormalToolStripMenuItem"
        Me.ListaNormalToolStripMenuItem.Size = New System.Drawing.Size(190, 24)
        Me.ListaNormalToolStripMenuItem.Text = "Lista Normal"
        '
        'ListaCoStockToolStripMenuItem
        '
        Me.ListaCoStockToolStripMenuItem.Name = "ListaCoStockToolStripMenuItem"
        Me.ListaCoStockToolStripMenuItem.Size = New System.Drawing.Size(190, 24)
        Me.ListaCoStockToolStripMenuItem.Text = "Lista com Stock"
        '
        'SubMenuDocumentosDeVenda
        '
        Me.SubMenuDocumentosDeVenda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator14, Me.botaoRelatorioFT, Me.botaoRelatorioPF, Me.botaoRelatorioEnco})
        Me.SubMenuDocumentosDeVenda.Image = CType(resources.GetObject("SubMenuDocumentosDeVenda.Image"), System.Drawing.Image)
        Me.SubMenuDocumentosDeVenda.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SubMenuDocumentosDeVenda.Name = "SubMenuDocumentosDeVenda"
        Me.SubMenuDocumentosDeVenda.Size = New System.Drawing.Size(280, 30)
        Me.SubMenuDocumentosDeVenda.Text = "Documentos de venda"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(240, 6)
        '
        'botaoRelatorioFT
        '
        Me.botaoRelatorioFT.Image = CType(resources.GetObject("botaoRelatorioFT.Image"), System.Drawing.Image)
        Me.botaoRelatorioFT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoRelatorioFT.Name = "botaoRelatorioFT"
        Me.botaoRelatorioFT.Size = New System.Drawing.Size(243, 30)
        Me.botaoRelatorioFT.Text = "Facturas Emitidas"
        '
        'botaoRelatorioPF
        '
        Me.botaoRelatorioPF.Image = CType(resources.GetObject("botaoRelatorioPF.Image"), System.Drawing.Image)
        Me.botaoRelatorioPF.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoRelatorioPF.Name = "botaoRelatorioPF"
        Me.botaoRelatorioPF.Size = New System.Drawing.Size(243, 30)
        Me.botaoRelatorioPF.Text = "Pró-forma"
        '
        'botaoRelatorioEnco
        '
        Me.botaoRelatorioEnco.Image = CType(resources.GetObject("botaoRelatorioEnco.Image"), System.Drawing.Image)
        Me.botaoRelatorioEnco.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoRelatorioEnco.Name = "botaoRelatorioEnco"
        Me.botaoRelatorioEnco.Size = New System.Drawing.Size(243, 30)
        Me.botaoRelatorioEnco.Text = "Encomendas Emitidas"
        '
        'AvançadoAdministradorToolStripMenuItem
        '
        Me.AvançadoAdministradorToolStripMenuItem.Image = CType(resources.GetObject("AvançadoAdministradorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AvançadoAdministradorToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AvançadoAdministradorToolStripMenuItem.Name = "AvançadoAdministradorToolStripMenuItem"
        Me.AvançadoAdministradorToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.AvançadoAdministradorToolStripMenuItem.Text = "Avançado (Administrador)"
        '
        'AsMinhasVendasToolStripMenuItem
        '
        Me.AsMinhasVendasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SintéticoToolStripMenuItem, Me.ResumidoToolStripMenuItem, Me.CashToolStripMenuItem, Me.DetalhadoCashToolStripMenuItem, Me.TodosDocumentosDeFacturaçãoToolStripMenuItem, Me.MuitoDetalhadoToolStripMenuItem})
        Me.AsMinhasVendasToolStripMenuItem.Name = "AsMinhasVendasToolStripMenuItem"
        Me.AsMinhasVendasToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.AsMinhasVendasToolStripMenuItem.Text = "As Minhas Vendas"
        '
        'SintéticoToolStripMenuItem
        '
        Me.SintéticoToolStripMenuItem.Name = "SintéticoToolStripMenuItem"
        Me.SintéticoToolStripMenuItem.Size = New System.Drawing.Size(329, 24)
        Me.SintéticoToolStripMenuItem.Text = "Detalhado"
        '
        'ResumidoToolStripMenuItem
        '
        Me.ResumidoToolStripMenuItem.Name = "ResumidoToolStripMenuItem"
        Me.ResumidoToolStripMenuItem.Size = New System.Drawing.Size(329, 24)
        Me.ResumidoToolStripMenuItem.Text = "Resumido"
        '
        'CashToolStripMenuItem
        '
        Me.CashToolStripMenuItem.Name = "CashToolStripMenuItem"
        Me.CashToolStripMenuItem.Size = New System.Drawing.Size(329, 24)
        Me.CashToolStripMenuItem.Text = "Cash"
        '
        'DetalhadoCashToolStripMenuItem
        '
        Me.DetalhadoCashToolStripMenuItem.Name = "DetalhadoCashToolStripMenuItem"
        Me.DetalhadoCashToolStripMenuItem.Size = New System.Drawing.Size(329, 24)
        Me.DetalhadoCashToolStripMenuItem.Text = "Detalhado e Cash"
        '
        'TodosDocumentosDeFacturaçãoToolStripMenuItem
        '
        Me.TodosDocumentosDeFacturaçãoToolStripMenuItem.Name = "TodosDocumentosDeFacturaçãoToolStripMenuItem"
        Me.TodosDocumentosDeFacturaçãoToolStripMenuItem.Size = New System.Drawing.Size(329, 24)
        Me.TodosDocumentosDeFacturaçãoToolStripMenuItem.Text = "Todos documentos de Facturação"
        '
        'AJUDAToolStripMenuItem
        '
        Me.AJUDAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculadoraParaIVAToolStripMenuItem, Me.ToolStripSeparator13, Me.subMenuRegisto, Me.SobreOAplicativoToolStripMenuItem, Me.ToolStripSeparator15, Me.ManutençãoToolStripMenuItem})
        Me.AJUDAToolStripMenuItem.Image = CType(resources.GetObject("AJUDAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AJUDAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AJUDAToolStripMenuItem.Name = "AJUDAToolStripMenuItem"
        Me.AJUDAToolStripMenuItem.Size = New System.Drawing.Size(96, 28)
        Me.AJUDAToolStripMenuItem.Text = "AJUDA"
        '
        'CalculadoraParaIVAToolStripMenuItem
        '
        Me.CalculadoraParaIVAToolStripMenuItem.Image = CType(resources.GetObject("CalculadoraParaIVAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CalculadoraParaIVAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CalculadoraParaIVAToolStripMenuItem.Name = "CalculadoraParaIVAToolStripMenuItem"
        Me.CalculadoraParaIVAToolStripMenuItem.Size = New System.Drawing.Size(287, 30)
        Me.CalculadoraParaIVAToolStripMenuItem.Text = "Calculadora para IVA"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(284, 6)
        '
        'subMenuRegisto
        '
        Me.subMenuRegisto.Image = CType(resources.GetObject("subMenuRegisto.Image"), System.Drawing.Image)
        Me.subMenuRegisto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuRegisto.Name = "subMenuRegisto"
        Me.subMenuRegisto.Size = New System.Drawing.Size(287, 30)
        Me.subMenuRegisto.Text = "Registo do produto"
        '
        'SobreOAplicativoToolStripMenuItem
        '
        Me.SobreOAplicativoToolStripMenuItem.Image = CType(resources.GetObject("SobreOAplicativoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SobreOAplicativoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SobreOAplicativoToolStripMenuItem.Name = "SobreOAplicativoToolStripMenuItem"
        Me.SobreOAplicativoToolStripMenuItem.Size = New System.Drawing.Size(287, 30)
        Me.SobreOAplicativoToolStripMenuItem.Text = "Sobre o aplicativo"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(284, 6)
        '
        'ManutençãoToolStripMenuItem
        '
        Me.ManutençãoToolStripMenuItem.Image = CType(resources.GetObject("ManutençãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManutençãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ManutençãoToolStripMenuItem.Name = "ManutençãoToolStripMenuItem"
        Me.ManutençãoToolStripMenuItem.Size = New System.Drawing.Size(287, 30)
        Me.ManutençãoToolStripMenuItem.Text = "Manutenção da aplicação"
        '
        'ExposiçãoToolStripMenuItem
        '
        Me.ExposiçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelatórioDeBaixaDeStockToolStripMenuItem, Me.ApuramentoDeLucroToolStripMenuItem, Me.ProdutoApuramentoDeLucro2ToolStripMenuItem, Me.DefiniçõesComerciaisToolStripMenuItem, Me.GerirCategoriasToolStripMenuItem1, Me.VerPrivilégiosToolStripMenuItem, Me.PainelDeControloProgramadorToolStripMenuItem, Me.DocumentosPorLançarToolStripMenuItem})
        Me.ExposiçãoToolStripMenuItem.Name = "ExposiçãoToolStripMenuItem"
        Me.ExposiçãoToolStripMenuItem.Size = New System.Drawing.Size(95, 28)
        Me.ExposiçãoToolStripMenuItem.Text = "Exposição"
        '
        'RelatórioDeBaixaDeStockToolStripMenuItem
        '
        Me.RelatórioDeBaixaDeStockToolStripMenuItem.Name = "RelatórioDeBaixaDeStockToolStripMenuItem"
        Me.RelatórioDeBaixaDeStockToolStripMenuItem.Size = New System.Drawing.Size(324, 24)
        Me.RelatórioDeBaixaDeStockToolStripMenuItem.Text = "Relatório de baixa de stock"
        '
        'ApuramentoDeLucroToolStripMenuItem
        '
        Me.ApuramentoDeLucroToolStripMenuItem.Name = "ApuramentoDeLucroToolStripMenuItem"
        Me.ApuramentoDeLucroToolStripMenuItem.Size = New System.Drawing.Size(324, 24)
        Me.ApuramentoDeLucroToolStripMenuItem.Text = "Produto - Apuramento de lucro"
        '
        'ProdutoApuramentoDeLucro2ToolStripMenuItem
        '
        Me.ProdutoApuramentoDeLucro2ToolStripMenuItem.Name = "ProdutoApuramentoDeLucro2ToolStripMenuItem"
        Me.ProdutoApuramentoDeLucro2ToolStripMenuItem.Size = New System.Drawing.Size(324, 24)
        Me.ProdutoApuramentoDeLucro2ToolStripMenuItem.Text = "Produto - Apuramento de lucro 2"
        '
        'DefiniçõesComerciaisToolStripMenuItem
        '
        Me.DefiniçõesComerciaisToolStripMenuItem.Name = "DefiniçõesComerciaisToolStripMenuItem"
        Me.DefiniçõesComerciaisToolStripMenuItem.Size = New System.Drawing.Size(324, 24)
        Me.DefiniçõesComerciaisToolStripMenuItem.Text = "Definições comerciais"
        '
        'GerirCategoriasToolStripMenuItem1
        '
        Me.GerirCategoriasToolStripMenuItem1.Name = "GerirCategoriasToolStripMenuItem1"
        Me.GerirCategoriasToolStripMenuItem1.Size = New System.Drawing.Size(324, 24)
        Me.GerirCategoriasToolStripMenuItem1.Text = "Gerir Categorias"
        '
        'VerPrivilégiosToolStripMenuItem
        '
        Me.VerPrivilégiosToolStripMenuItem.Name = "VerPrivilégiosToolStripMenuItem"
        Me.VerPrivilégiosToolStripMenuItem.Size = New System.Drawing.Size(324, 24)
        Me.VerPrivilégiosToolStripMenuItem.Text = "Ver privilégios"
        '
        'PainelDeControloProgramadorToolStripMenuItem
        '
        Me.PainelDeControloProgramadorToolStripMenuItem.Name = "PainelDeControloProgramadorToolStripMenuItem"
        Me.PainelDeControloProgramadorToolStripMenuItem.Size = New System.Drawing.Size(324, 24)
        Me.PainelDeControloProgramadorToolStripMenuItem.Text = "Painel de Controlo - Programador"
        '
        'DocumentosPorLançarToolStripMenuItem
        '
        Me.DocumentosPorLançarToolStripMenuItem.Name = "DocumentosPorLançarToolStripMenuItem"
        Me.DocumentosPorLançarToolStripMenuItem.Size = New System.Drawing.Size(324, 24)
        Me.DocumentosPorLançarToolStripMenuItem.Text = "Documentos por Lançar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(57, 28)
        Me.ToolStripMenuItem1.Text = "         "
        '
        'legendaInfoTurno
        '
        Me.legendaInfoTurno.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaInfoTurno.Name = "legendaInfoTurno"
        Me.legendaInfoTurno.Size = New System.Drawing.Size(101, 28)
        Me.legendaInfoTurno.Text = "Meu Turno"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.legendaRegisto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1038, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(186, 37)
        Me.Panel4.TabIndex = 1
        '
        'legendaRegisto
        '
        Me.legendaRegisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaRegisto.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaRegisto.Location = New System.Drawing.Point(0, 0)
        Me.legendaRegisto.Name = "legendaRegisto"
        Me.legendaRegisto.Size = New System.Drawing.Size(186, 37)
        Me.legendaRegisto.TabIndex = 1
        Me.legendaRegisto.Text = "Registo"
        Me.legendaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MuitoDetalhadoToolStripMenuItem
        '
        Me.MuitoDetalhadoToolStripMenuItem.Name = "MuitoDetalhadoToolStripMenuItem"
        Me.MuitoDetalhadoToolStripMenuItem.Size = New System.Drawing.Size(329, 24)
        Me.MuitoDetalhadoToolStripMenuItem.Text = "Muito detalhado"
        '
        'frmMenuSoVendas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMenuSoVendas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO (GESTÃO DE VENDAS - Full) - Versão 5"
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
        Me.legendaTituloMenu.ResumeLayout(False)
        Me.contentorEsquerda.ResumeLayout(False)
        Me.contentorEsquerda.PerformLayout()
        Me.menuCompleto.ResumeLayout(False)
        Me.menuCompleto.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
