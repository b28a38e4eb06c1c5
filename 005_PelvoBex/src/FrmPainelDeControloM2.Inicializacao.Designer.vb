Partial Class FrmPainelDeControloM2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPainelDeControloM2))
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
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEpEstaConfigurada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CópiaDeSegurançaERestauroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReciclagemDeDadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetalhesDoSistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuTerceiros = New System.Windows.Forms.ToolStripDropDownButton()
        Me.itemCliente1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelacionamentoComOsClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.itemFornecedor1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CategoriasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FornecedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuRH = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuCategorias = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuFuncao = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuSubssidios = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemDeslocacoes = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemSubssidios = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuTabelaIRT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ContasÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONTASÀPAGARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotasDeDébitoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecibosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotasDeCobrançaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorNºDeComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorVolumeDeComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorNºDeComprasDeServiçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorVolumeDeComprasDeServiçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TOPDeProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaisVendidosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TOPDeServiçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaisVendidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerTodosGráficosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.DefiniçõesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefiniçõesDeVendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefiniçõesDeRHumanosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefiniçõesDeTesourariaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefiniçõesDoEstadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefiniçõesDiversasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefiniçõesDeContabilidadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.botaoVoltar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoriasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnidadesDeProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventárioDeProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiçosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarServiçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarServiçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTabelas = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemFormasdePagamento = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemSeriesdeDocumentos = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemBancos = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemAnosFiscais = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemMoedas = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeDívidasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConcedidasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerritórioeEEndereçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaísesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProvínciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MunicípiosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComunasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BairrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasBancáriasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestãoDeAssinaturasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.UtilizadoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelasFiscaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MotivosDeIsençãoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeDocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoTabelasAvancadas = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaogerirModulos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaisTabelasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RHCategoriasDeIntervaloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoTabelaCores = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuUtilitarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuCalculadoraDeIVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuContabilidadeIntegrada = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemContabilidadeLUCRO = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemSaft2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarRlatóriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemConfigurarEmail2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemReciclagem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiçoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperArmazémToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PainelDeRelatóriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FACTURAÇÃOELECTRÓNICAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SolicitarSériesDeDocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActivarAFacturaçãoElectronicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManutençãoDoAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.GestãoDeMódulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExposicao = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminarUmRestauroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MegaMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutrosDocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpçõesDeManutençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerUsuáriosOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OMeuRelatórioDeVendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetalhadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SintéticoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TodosDocumentosDeVendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
        Me.ImpostoPredialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.contentorCentro.Controls.Add(Me.Panel5)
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
        Me.contentorSala.Location = New System.Drawing.Point(0, 32)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(1065, 672)
        Me.contentorSala.TabIndex = 2
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel12, Me.rodapeNossaCaixaExiste, Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataDeHoje, Me.ToolStripStatusLabel10, Me.rodapeEstadoDaCaixaIngles, Me.ToolStripStatusLabel4, Me.rodapeEstadoDaCaixa, Me.ToolStripStatusLabel3, Me.rodapeDataUltimoDocumento, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel11, Me.rodapeMinhaCaixaExiste, Me.ToolStripStatusLabel6, Me.rodapeIdMinhaCaixa, Me.ToolStripStatusLabel9, Me.rodapeDataMinhaCaixa, Me.ToolStripStatusLabel8, Me.rodpeEstadoMinhaCaixa})
        Me.rodape4.Location = New System.Drawing.Point(0, 624)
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
        Me.rodapeAccess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.rodapeUsername, Me.ToolStripStatusLabel13, Me.rodapeUsername2, Me.ToolStripStatusLabel15, Me.rodapeNomeFuncionario, Me.ToolStripStatusLabel16, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel18, Me.rodapeEpEstaConfigurada})
        Me.rodapeAccess.Location = New System.Drawing.Point(0, 646)
        Me.rodapeAccess.Name = "rodapeAccess"
        Me.rodapeAccess.Size = New System.Drawing.Size(1061, 22)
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
        Me.Panel5.Size = New System.Drawing.Size(1065, 32)
        Me.Panel5.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1065, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "DEFINIÇÕES DO SISTEMA"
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
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.ToolStripDropDownButton3, Me.ToolStripSeparator13, Me.menuTerceiros, Me.ToolStripSeparator11, Me.menuRH, Me.ToolStripSeparator2, Me.ToolStripDropDownButton4, Me.ToolStripSeparator1, Me.ToolStripDropDownButton2, Me.ToolStripSeparator3, Me.ToolStripDropDownButton1, Me.ToolStripSeparator12})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(114, 704)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(111, 6)
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.CópiaDeSegurançaERestauroToolStripMenuItem, Me.ReciclagemDeDadosToolStripMenuItem, Me.DetalhesDoSistemaToolStripMenuItem})
        Me.ToolStripDropDownButton3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(111, 53)
        Me.ToolStripDropDownButton3.Text = "GERAL"
        Me.ToolStripDropDownButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripDropDownButton3.ToolTipText = "Clientes e Fornecedores"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(291, 30)
        Me.ToolStripMenuItem5.Text = "Configurar Email da Empresa"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(291, 30)
        Me.ToolStripMenuItem6.Text = "Dados da empresa"
        '
        'CópiaDeSegurançaERestauroToolStripMenuItem
        '
        Me.CópiaDeSegurançaERestauroToolStripMenuItem.Image = CType(resources.GetObject("CópiaDeSegurançaERestauroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CópiaDeSegurançaERestauroToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CópiaDeSegurançaERestauroToolStripMenuItem.Name = "CópiaDeSegurançaERestauroToolStripMenuItem"
        Me.CópiaDeSegurançaERestauroToolStripMenuItem.Size = New System.Drawing.Size(291, 30)
        Me.CópiaDeSegurançaERestauroToolStripMenuItem.Text = "Cópia de Segurança e Restauro"
        '
        'ReciclagemDeDadosToolStripMenuItem
        '
        Me.ReciclagemDeDadosToolStripMenuItem.Image = CType(resources.GetObject("ReciclagemDeDadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReciclagemDeDadosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReciclagemDeDadosToolStripMenuItem.Name = "ReciclagemDeDadosToolStripMenuItem"
        Me.ReciclagemDeDadosToolStripMenuItem.Size = New System.Drawing.Size(291, 30)
        Me.ReciclagemDeDadosToolStripMenuItem.Text = "Reciclagem de Dados"
        '
        'DetalhesDoSistemaToolStripMenuItem
        '
        Me.DetalhesDoSistemaToolStripMenuItem.Image = CType(resources.GetObject("DetalhesDoSistemaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DetalhesDoSistemaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DetalhesDoSistemaToolStripMenuItem.Name = "DetalhesDoSistemaToolStripMenuItem"
        Me.DetalhesDoSistemaToolStripMenuItem.Size = New System.Drawing.Size(291, 30)
        Me.DetalhesDoSistemaToolStripMenuItem.Text = "Detalhes do Sistema"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(111, 6)
        '
        'menuTerceiros
        '
        Me.menuTerceiros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemCliente1, Me.RelacionamentoComOsClientesToolStripMenuItem, Me.ToolStripSeparator7, Me.itemFornecedor1, Me.ToolStripSeparator5, Me.CategoriasToolStripMenuItem1, Me.EstadosToolStripMenuItem, Me.ToolStripSeparator6})
        Me.menuTerceiros.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuTerceiros.Image = CType(resources.GetObject("menuTerceiros.Image"), System.Drawing.Image)
        Me.menuTerceiros.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuTerceiros.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuTerceiros.Name = "menuTerceiros"
        Me.menuTerceiros.Size = New System.Drawing.Size(111, 53)
        Me.menuTerceiros.Text = "TERCEIROS"
        Me.menuTerceiros.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuTerceiros.ToolTipText = "Clientes e Fornecedores"
        '
        'itemCliente1
        '
        Me.itemCliente1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.itemCliente1.Image = CType(resources.GetObject("itemCliente1.Image"), System.Drawing.Image)
        Me.itemCliente1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemCliente1.Name = "itemCliente1"
        Me.itemCliente1.Size = New System.Drawing.Size(299, 30)
        Me.itemCliente1.Text = "Clientes"
        '
        'RelacionamentoComOsClientesToolStripMenuItem
        '
        Me.RelacionamentoComOsClientesToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RelacionamentoComOsClientesToolStripMenuItem.Name = "RelacionamentoComOsClientesToolStripMenuItem"
        Me.RelacionamentoComOsClientesToolStripMenuItem.Size = New System.Drawing.Size(299, 30)
        Me.RelacionamentoComOsClientesToolStripMenuItem.Text = "Relacionamento com os Clientes"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(296, 6)
        '
        'itemFornecedor1
        '
        Me.itemFornecedor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.itemFornecedor1.Image = CType(resources.GetObject("itemFornecedor1.Image"), System.Drawing.Image)
        Me.itemFornecedor1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemFornecedor1.Name = "itemFornecedor1"
        Me.itemFornecedor1.Size = New System.Drawing.Size(299, 30)
        Me.itemFornecedor1.Text = "Fornecedores"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(296, 6)
        '
        'CategoriasToolStripMenuItem1
        '
        Me.CategoriasToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientesToolStripMenuItem, Me.FornecedoresToolStripMenuItem})
        Me.CategoriasToolStripMenuItem1.Name = "CategoriasToolStripMenuItem1"
        Me.CategoriasToolStripMenuItem1.Size = New System.Drawing.Size(299, 30)
        Me.CategoriasToolStripMenuItem1.Text = "Categorias"
        '
        'ClientesToolStripMenuItem
        '
        Me.ClientesToolStripMenuItem.Name = "ClientesToolStripMenuItem"
        Me.ClientesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ClientesToolStripMenuItem.Text = "Clientes"
        '
        'FornecedoresToolStripMenuItem
        '
        Me.FornecedoresToolStripMenuItem.Name = "FornecedoresToolStripMenuItem"
        Me.FornecedoresToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.FornecedoresToolStripMenuItem.Text = "Fornecedores"
        '
        'EstadosToolStripMenuItem
        '
        Me.EstadosToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EstadosToolStripMenuItem.Image = CType(resources.GetObject("EstadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EstadosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EstadosToolStripMenuItem.Name = "EstadosToolStripMenuItem"
        Me.EstadosToolStripMenuItem.Size = New System.Drawing.Size(299, 30)
        Me.EstadosToolStripMenuItem.Text = "Estado"
        Me.EstadosToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(296, 6)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(111, 6)
        '
        'menuRH
        '
        Me.menuRH.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuCategorias, Me.subMenuFuncao, Me.subMenuSubssidios, Me.subMenuTabelaIRT})
        Me.menuRH.Image = CType(resources.GetObject("menuRH.Image"), System.Drawing.Image)
        Me.menuRH.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuRH.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuRH.Name = "menuRH"
        Me.menuRH.Size = New System.Drawing.Size(111, 56)
        Me.menuRH.Text = "R.HUMANOS"
        Me.menuRH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuRH.ToolTipText = "Ir em Gerir produtos"
        '
        'subMenuCategorias
        '
        Me.subMenuCategorias.Image = CType(resources.GetObject("subMenuCategorias.Image"), System.Drawing.Image)
        Me.subMenuCategorias.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuCategorias.Name = "subMenuCategorias"
        Me.subMenuCategorias.Size = New System.Drawing.Size(229, 30)
        Me.subMenuCategorias.Text = "Categorias/Função"
        '
        'subMenuFuncao
        '
        Me.subMenuFuncao.Image = CType(resources.GetObject("subMenuFuncao.Image"), System.Drawing.Image)
        Me.subMenuFuncao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuFuncao.Name = "subMenuFuncao"
        Me.subMenuFuncao.Size = New System.Drawing.Size(229, 30)
        Me.subMenuFuncao.Text = "Cargos de Chefia"
        '
        'subMenuSubssidios
        '
        Me.subMenuSubssidios.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemDeslocacoes, Me.itemSubssidios})
        Me.subMenuSubssidios.Image = CType(resources.GetObject("subMenuSubssidios.Image"), System.Drawing.Image)
        Me.subMenuSubssidios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuSubssidios.Name = "subMenuSubssidios"
        Me.subMenuSubssidios.Size = New System.Drawing.Size(229, 30)
        Me.subMenuSubssidios.Text = "Subsídios"
        '
        'itemDeslocacoes
        '
        Me.itemDeslocacoes.Image = CType(resources.GetObject("itemDeslocacoes.Image"), System.Drawing.Image)
        Me.itemDeslocacoes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemDeslocacoes.Name = "itemDeslocacoes"
        Me.itemDeslocacoes.Size = New System.Drawing.Size(182, 30)
        Me.itemDeslocacoes.Text = "Deslocações"
        '
        'itemSubssidios
        '
        Me.itemSubssidios.Image = CType(resources.GetObject("itemSubssidios.Image"), System.Drawing.Image)
        Me.itemSubssidios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemSubssidios.Name = "itemSubssidios"
        Me.itemSubssidios.Size = New System.Drawing.Size(182, 30)
        Me.itemSubssidios.Text = "Subsidios"
        '
        'subMenuTabelaIRT
        '
        Me.subMenuTabelaIRT.Image = CType(resources.GetObject("subMenuTabelaIRT.Image"), System.Drawing.Image)
        Me.subMenuTabelaIRT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuTabelaIRT.Name = "subMenuTabelaIRT"
        Me.subMenuTabelaIRT.Size = New System.Drawing.Size(229, 30)
        Me.subMenuTabelaIRT.Text = "Tabela de IRT"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(111, 6)
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContasÀReceberToolStripMenuItem, Me.CONTASÀPAGARToolStripMenuItem, Me.ToolStripMenuItem8, Me.NotasDeDébitoToolStripMenuItem, Me.RecibosToolStripMenuItem1, Me.NotasDeCobrançaToolStripMenuItem1})
        Me.ToolStripDropDownButton4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton4.Image = CType(resources.GetObject("ToolStripDropDownButton4.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Size = New System.Drawing.Size(111, 53)
        Me.ToolStripDropDownButton4.Text = "TESOURARIA"
        Me.ToolStripDropDownButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripDropDownButton4.ToolTipText = "Clientes e Fornecedores"
        '
        'ContasÀReceberToolStripMenuItem
        '
        Me.ContasÀReceberToolStripMenuItem.Image = CType(resources.GetObject("ContasÀReceberToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContasÀReceberToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContasÀReceberToolStripMenuItem.Name = "ContasÀReceberToolStripMenuItem"
        Me.ContasÀReceberToolStripMenuItem.Size = New System.Drawing.Size(237, 30)
        Me.ContasÀReceberToolStripMenuItem.Text = "Contas à Receber"
        '
        'CONTASÀPAGARToolStripMenuItem
        '
        Me.CONTASÀPAGARToolStripMenuItem.Image = CType(resources.GetObject("CONTASÀPAGARToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CONTASÀPAGARToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CONTASÀPAGARToolStripMenuItem.Name = "CONTASÀPAGARToolStripMenuItem"
        Me.CONTASÀPAGARToolStripMenuItem.Size = New System.Drawing.Size(237, 30)
        Me.CONTASÀPAGARToolStripMenuItem.Text = "Contas à Pagar"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(237, 30)
        Me.ToolStripMenuItem8.Text = "Notas de Crédito"
        '
        'NotasDeDébitoToolStripMenuItem
        '
        Me.NotasDeDébitoToolStripMenuItem.Image = CType(resources.GetObject("NotasDeDébitoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NotasDeDébitoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NotasDeDébitoToolStripMenuItem.Name = "NotasDeDébitoToolStripMenuItem"
        Me.NotasDeDébitoToolStripMenuItem.Size = New System.Drawing.Size(237, 30)
        Me.NotasDeDébitoToolStripMenuItem.Text = "Notas de Débito"
        '
        'RecibosToolStripMenuItem1
        '
        Me.RecibosToolStripMenuItem1.Image = CType(resources.GetObject("RecibosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RecibosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecibosToolStripMenuItem1.Name = "RecibosToolStripMenuItem1"
        Me.RecibosToolStripMenuItem1.Size = New System.Drawing.Size(237, 30)
        Me.RecibosToolStripMenuItem1.Text = "Recibos de Pagamento"
        '
        'NotasDeCobrançaToolStripMenuItem1
        '
        Me.NotasDeCobrançaToolStripMenuItem1.Image = CType(resources.GetObject("NotasDeCobrançaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NotasDeCobrançaToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NotasDeCobrançaToolStripMenuItem1.Name = "NotasDeCobrançaToolStripMenuItem1"
        Me.NotasDeCobrançaToolStripMenuItem1.Size = New System.Drawing.Size(237, 30)
        Me.NotasDeCobrançaToolStripMenuItem1.Text = "Notas de Cobrança"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(111, 6)
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.TOPDeProdutoToolStripMenuItem, Me.TOPDeServiçosToolStripMenuItem, Me.VerTodosGráficosToolStripMenuItem})
        Me.ToolStripDropDownButton2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(111, 53)
        Me.ToolStripDropDownButton2.Text = "ESTATÍSTICA"
        Me.ToolStripDropDownButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripDropDownButton2.ToolTipText = "Clientes e Fornecedores"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PorNºDeComprasToolStripMenuItem, Me.PorVolumeDeComprasToolStripMenuItem, Me.PorNºDeComprasDeServiçosToolStripMenuItem, Me.PorVolumeDeComprasDeServiçosToolStripMenuItem})
        Me.ToolStripMenuItem10.Image = CType(resources.GetObject("ToolStripMenuItem10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(201, 30)
        Me.ToolStripMenuItem10.Text = "TOP de Clientes"
        '
        'PorNºDeComprasToolStripMenuItem
        '
        Me.PorNºDeComprasToolStripMenuItem.Image = CType(resources.GetObject("PorNºDeComprasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PorNºDeComprasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PorNºDeComprasToolStripMenuItem.Name = "PorNºDeComprasToolStripMenuItem"
        Me.PorNºDeComprasToolStripMenuItem.Size = New System.Drawing.Size(326, 30)
        Me.PorNºDeComprasToolStripMenuItem.Text = "Por Nº de Compras de Produtos"
        '
        'PorVolumeDeComprasToolStripMenuItem
        '
        Me.PorVolumeDeComprasToolStripMenuItem.Image = CType(resources.GetObject("PorVolumeDeComprasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PorVolumeDeComprasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PorVolumeDeComprasToolStripMenuItem.Name = "PorVolumeDeComprasToolStripMenuItem"
        Me.PorVolumeDeComprasToolStripMenuItem.Size = New System.Drawing.Size(326, 30)
        Me.PorVolumeDeComprasToolStripMenuItem.Text = "Por Volume de Compras de Produtos"
        '
        'PorNºDeComprasDeServiçosToolStripMenuItem
        '
        Me.PorNºDeComprasDeServiçosToolStripMenuItem.Name = "PorNºDeComprasDeServiçosToolStripMenuItem"
        Me.PorNºDeComprasDeServiçosToolStripMenuItem.Size = New System.Drawing.Size(326, 30)
        Me.PorNºDeComprasDeServiçosToolStripMenuItem.Text = "Por Nº de Compras de Serviços"
        '
        'PorVolumeDeComprasDeServiçosToolStripMenuItem
        '
        Me.PorVolumeDeComprasDeServiçosToolStripMenuItem.Name = "PorVolumeDeComprasDeServiçosToolStripMenuItem"
        Me.PorVolumeDeComprasDeServiçosToolStripMenuItem.Size = New System.Drawing.Size(326, 30)
        Me.PorVolumeDeComprasDeServiçosToolStripMenuItem.Text = "Por Volume de Compras de Serviços"
        '
        'TOPDeProdutoToolStripMenuItem
        '
        Me.TOPDeProdutoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaisVendidosToolStripMenuItem1})
        Me.TOPDeProdutoToolStripMenuItem.Image = CType(resources.GetObject("TOPDeProdutoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TOPDeProdutoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOPDeProdutoToolStripMenuItem.Name = "TOPDeProdutoToolStripMenuItem"
        Me.TOPDeProdutoToolStripMenuItem.Size = New System.Drawing.Size(201, 30)
        Me.TOPDeProdutoToolStripMenuItem.Text = "TOP de Produto"
        '
        'MaisVendidosToolStripMenuItem1
        '
        Me.MaisVendidosToolStripMenuItem1.Image = CType(resources.GetObject("MaisVendidosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MaisVendidosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MaisVendidosToolStripMenuItem1.Name = "MaisVendidosToolStripMenuItem1"
        Me.MaisVendidosToolStripMenuItem1.Size = New System.Drawing.Size(176, 30)
        Me.MaisVendidosToolStripMenuItem1.Text = "Mais Vendidos"
        '
        'TOPDeServiçosToolStripMenuItem
        '
        Me.TOPDeServiçosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaisVendidosToolStripMenuItem})
        Me.TOPDeServiçosToolStripMenuItem.Name = "TOPDeServiçosToolStripMenuItem"
        Me.TOPDeServiçosToolStripMenuItem.Size = New System.Drawing.Size(201, 30)
        Me.TOPDeServiçosToolStripMenuItem.Text = "TOP de Serviços"
        '
        'MaisVendidosToolStripMenuItem
        '
        Me.MaisVendidosToolStripMenuItem.Name = "MaisVendidosToolStripMenuItem"
        Me.MaisVendidosToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.MaisVendidosToolStripMenuItem.Text = "Mais Vendidos"
        '
        'VerTodosGráficosToolStripMenuItem
        '
        Me.VerTodosGráficosToolStripMenuItem.Name = "VerTodosGráficosToolStripMenuItem"
        Me.VerTodosGráficosToolStripMenuItem.Size = New System.Drawing.Size(201, 30)
        Me.VerTodosGráficosToolStripMenuItem.Text = "Ver todos gráficos"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(111, 6)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefiniçõesToolStripMenuItem1, Me.DefiniçõesDeVendaToolStripMenuItem, Me.DefiniçõesDeRHumanosToolStripMenuItem, Me.DefiniçõesDeTesourariaToolStripMenuItem, Me.DefiniçõesDoEstadoToolStripMenuItem, Me.DefiniçõesDiversasToolStripMenuItem, Me.DefiniçõesDeContabilidadeToolStripMenuItem})
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(111, 53)
        Me.ToolStripDropDownButton1.Text = "DEFINIÇÕES"
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripDropDownButton1.ToolTipText = "Clientes e Fornecedores"
        '
        'DefiniçõesToolStripMenuItem1
        '
        Me.DefiniçõesToolStripMenuItem1.Image = CType(resources.GetObject("DefiniçõesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DefiniçõesToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefiniçõesToolStripMenuItem1.Name = "DefiniçõesToolStripMenuItem1"
        Me.DefiniçõesToolStripMenuItem1.Size = New System.Drawing.Size(270, 30)
        Me.DefiniçõesToolStripMenuItem1.Text = "Definições de Segurança"
        '
        'DefiniçõesDeVendaToolStripMenuItem
        '
        Me.DefiniçõesDeVendaToolStripMenuItem.Image = CType(resources.GetObject("DefiniçõesDeVendaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefiniçõesDeVendaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefiniçõesDeVendaToolStripMenuItem.Name = "DefiniçõesDeVendaToolStripMenuItem"
        Me.DefiniçõesDeVendaToolStripMenuItem.Size = New System.Drawing.Size(270, 30)
        Me.DefiniçõesDeVendaToolStripMenuItem.Text = "Definições de Venda"
        '
        'DefiniçõesDeRHumanosToolStripMenuItem
        '
        Me.DefiniçõesDeRHumanosToolStripMenuItem.Image = CType(resources.GetObject("DefiniçõesDeRHumanosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefiniçõesDeRHumanosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefiniçõesDeRHumanosToolStripMenuItem.Name = "DefiniçõesDeRHumanosToolStripMenuItem"
        Me.DefiniçõesDeRHumanosToolStripMenuItem.Size = New System.Drawing.Size(270, 30)
        Me.DefiniçõesDeRHumanosToolStripMenuItem.Text = "Definições de R. Humanos"
        '
        'DefiniçõesDeTesourariaToolStripMenuItem
        '
        Me.DefiniçõesDeTesourariaToolStripMenuItem.Image = CType(resources.GetObject("DefiniçõesDeTesourariaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefiniçõesDeTesourariaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefiniçõesDeTesourariaToolStripMenuItem.Name = "DefiniçõesDeTesourariaToolStripMenuItem"
        Me.DefiniçõesDeTesourariaToolStripMenuItem.Size = New System.Drawing.Size(270, 30)
        Me.DefiniçõesDeTesourariaToolStripMenuItem.Text = "Definições de Tesouraria"
        '
        'DefiniçõesDoEstadoToolStripMenuItem
        '
        Me.DefiniçõesDoEstadoToolStripMenuItem.Image = CType(resources.GetObject("DefiniçõesDoEstadoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefiniçõesDoEstadoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefiniçõesDoEstadoToolStripMenuItem.Name = "DefiniçõesDoEstadoToolStripMenuItem"
        Me.DefiniçõesDoEstadoToolStripMenuItem.Size = New System.Drawing.Size(270, 30)
        Me.DefiniçõesDoEstadoToolStripMenuItem.Text = "Definições do Estado"
        '
        'DefiniçõesDiversasToolStripMenuItem
        '
        Me.DefiniçõesDiversasToolStripMenuItem.Image = CType(resources.GetObject("DefiniçõesDiversasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefiniçõesDiversasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefiniçõesDiversasToolStripMenuItem.Name = "DefiniçõesDiversasToolStripMenuItem"
        Me.DefiniçõesDiversasToolStripMenuItem.Size = New System.Drawing.Size(270, 30)
        Me.DefiniçõesDiversasToolStripMenuItem.Text = "Definições Diversas"
        '
        'DefiniçõesDeContabilidadeToolStripMenuItem
        '
        Me.DefiniçõesDeContabilidadeToolStripMenuItem.Image = CType(resources.GetObject("DefiniçõesDeContabilidadeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefiniçõesDeContabilidadeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefiniçõesDeContabilidadeToolStripMenuItem.Name = "DefiniçõesDeContabilidadeToolStripMenuItem"
        Me.DefiniçõesDeContabilidadeToolStripMenuItem.Size = New System.Drawing.Size(270, 30)
        Me.DefiniçõesDeContabilidadeToolStripMenuItem.Text = "Definições de Contabilidade"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(111, 6)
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
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Info
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoVoltar, Me.ProdutosToolStripMenuItem3, Me.ServiçosToolStripMenuItem1, Me.menuTabelas, Me.menuUtilitarios, Me.AjudaToolStripMenuItem, Me.menuExposicao})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1038, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'botaoVoltar
        '
        Me.botaoVoltar.Image = CType(resources.GetObject("botaoVoltar.Image"), System.Drawing.Image)
        Me.botaoVoltar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltar.Name = "botaoVoltar"
        Me.botaoVoltar.Size = New System.Drawing.Size(89, 28)
        Me.botaoVoltar.Text = "Voltar"
        '
        'ProdutosToolStripMenuItem3
        '
        Me.ProdutosToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CategoriasToolStripMenuItem, Me.UnidadesDeProdutosToolStripMenuItem, Me.ImportarProdutosToolStripMenuItem, Me.ExportarProdutosToolStripMenuItem, Me.InventárioDeProdutosToolStripMenuItem})
        Me.ProdutosToolStripMenuItem3.Image = CType(resources.GetObject("ProdutosToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ProdutosToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosToolStripMenuItem3.Name = "ProdutosToolStripMenuItem3"
        Me.ProdutosToolStripMenuItem3.Size = New System.Drawing.Size(109, 28)
        Me.ProdutosToolStripMenuItem3.Text = "Produtos"
        '
        'CategoriasToolStripMenuItem
        '
        Me.CategoriasToolStripMenuItem.Image = CType(resources.GetObject("CategoriasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CategoriasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CategoriasToolStripMenuItem.Name = "CategoriasToolStripMenuItem"
        Me.CategoriasToolStripMenuItem.Size = New System.Drawing.Size(254, 30)
        Me.CategoriasToolStripMenuItem.Text = "Categorias"
        '
        'UnidadesDeProdutosToolStripMenuItem
        '
        Me.UnidadesDeProdutosToolStripMenuItem.Image = CType(resources.GetObject("UnidadesDeProdutosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UnidadesDeProdutosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UnidadesDeProdutosToolStripMenuItem.Name = "UnidadesDeProdutosToolStripMenuItem"
        Me.UnidadesDeProdutosToolStripMenuItem.Size = New System.Drawing.Size(254, 30)
        Me.UnidadesDeProdutosToolStripMenuItem.Text = "Unidades de Produtos"
        '
        'ImportarProdutosToolStripMenuItem
        '
        Me.ImportarProdutosToolStripMenuItem.Image = CType(resources.GetObject("ImportarProdutosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportarProdutosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImportarProdutosToolStripMenuItem.Name = "ImportarProdutosToolStripMenuItem"
        Me.ImportarProdutosToolStripMenuItem.Size = New System.Drawing.Size(254, 30)
        Me.ImportarProdutosToolStripMenuItem.Text = "Importar Produtos"
        '
        'ExportarProdutosToolStripMenuItem
        '
        Me.ExportarProdutosToolStripMenuItem.Image = CType(resources.GetObject("ExportarProdutosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportarProdutosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportarProdutosToolStripMenuItem.Name = "ExportarProdutosToolStripMenuItem"
        Me.ExportarProdutosToolStripMenuItem.Size = New System.Drawing.Size(254, 30)
        Me.ExportarProdutosToolStripMenuItem.Text = "Exportar Produtos"
        '
        'InventárioDeProdutosToolStripMenuItem
        '
        Me.InventárioDeProdutosToolStripMenuItem.Image = CType(resources.GetObject("InventárioDeProdutosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InventárioDeProdutosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.InventárioDeProdutosToolStripMenuItem.Name = "InventárioDeProdutosToolStripMenuItem"
        Me.InventárioDeProdutosToolStripMenuItem.Size = New System.Drawing.Size(254, 30)
        Me.InventárioDeProdutosToolStripMenuItem.Text = "Inventário de Produtos"
        '
        'ServiçosToolStripMenuItem1
        '
        Me.ServiçosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportarServiçosToolStripMenuItem, Me.ExportarServiçosToolStripMenuItem})
        Me.ServiçosToolStripMenuItem1.Image = CType(resources.GetObject("ServiçosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ServiçosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ServiçosToolStripMenuItem1.Name = "ServiçosToolStripMenuItem1"
        Me.ServiçosToolStripMenuItem1.Size = New System.Drawing.Size(106, 28)
        Me.ServiçosToolStripMenuItem1.Text = "Serviços"
        '
        'ImportarServiçosToolStripMenuItem
        '
        Me.ImportarServiçosToolStripMenuItem.Image = CType(resources.GetObject("ImportarServiçosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportarServiçosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImportarServiçosToolStripMenuItem.Name = "ImportarServiçosToolStripMenuItem"
        Me.ImportarServiçosToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.ImportarServiçosToolStripMenuItem.Text = "Importar Serviços"
        '
        'ExportarServiçosToolStripMenuItem
        '
        Me.ExportarServiçosToolStripMenuItem.Image = CType(resources.GetObject("ExportarServiçosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportarServiçosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportarServiçosToolStripMenuItem.Name = "ExportarServiçosToolStripMenuItem"
        Me.ExportarServiçosToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.ExportarServiçosToolStripMenuItem.Text = "Exportar Serviços"
        '
        'menuTabelas
        '
        Me.menuTabelas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemFormasdePagamento, Me.itemSeriesdeDocumentos, Me.itemBancos, Me.itemAnosFiscais, Me.itemMoedas, Me.FuncionáriosToolStripMenuItem, Me.TiposDeDívidasToolStripMenuItem, Me.TerritórioeEEndereçosToolStripMenuItem, Me.ContasBancáriasToolStripMenuItem, Me.GestãoDeAssinaturasToolStripMenuItem, Me.ToolStripSeparator21, Me.UtilizadoresToolStripMenuItem, Me.TabelasFiscaisToolStripMenuItem, Me.opcaoTabelasAvancadas, Me.MaisTabelasToolStripMenuItem})
        Me.menuTabelas.Image = CType(resources.GetObject("menuTabelas.Image"), System.Drawing.Image)
        Me.menuTabelas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuTabelas.Name = "menuTabelas"
        Me.menuTabelas.Size = New System.Drawing.Size(99, 28)
        Me.menuTabelas.Text = "Tabelas"
        '
        'itemFormasdePagamento
        '
        Me.itemFormasdePagamento.Image = CType(resources.GetObject("itemFormasdePagamento.Image"), System.Drawing.Image)
        Me.itemFormasdePagamento.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemFormasdePagamento.Name = "itemFormasdePagamento"
        Me.itemFormasdePagamento.Size = New System.Drawing.Size(252, 30)
        Me.itemFormasdePagamento.Text = "Formas de pagamento"
        '
        'itemSeriesdeDocumentos
        '
        Me.itemSeriesdeDocumentos.Image = CType(resources.GetObject("itemSeriesdeDocumentos.Image"), System.Drawing.Image)
        Me.itemSeriesdeDocumentos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemSeriesdeDocumentos.Name = "itemSeriesdeDocumentos"
        Me.itemSeriesdeDocumentos.Size = New System.Drawing.Size(252, 30)
        Me.itemSeriesdeDocumentos.Text = "Séries de documentos"
        '
        'itemBancos
        '
        Me.itemBancos.Image = CType(resources.GetObject("itemBancos.Image"), System.Drawing.Image)
        Me.itemBancos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemBancos.Name = "itemBancos"
        Me.itemBancos.Size = New System.Drawing.Size(252, 30)
        Me.itemBancos.Text = "Bancos"
        '
        'itemAnosFiscais
        '
        Me.itemAnosFiscais.Image = CType(resources.GetObject("itemAnosFiscais.Image"), System.Drawing.Image)
        Me.itemAnosFiscais.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemAnosFiscais.Name = "itemAnosFiscais"
        Me.itemAnosFiscais.Size = New System.Drawing.Size(252, 30)
        Me.itemAnosFiscais.Text = "Anos fiscais"
        '
        'itemMoedas
        '
        Me.itemMoedas.Image = CType(resources.GetObject("itemMoedas.Image"), System.Drawing.Image)
        Me.itemMoedas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemMoedas.Name = "itemMoedas"
        Me.itemMoedas.Size = New System.Drawing.Size(252, 30)
        Me.itemMoedas.Text = "Moedas"
        '
        'FuncionáriosToolStripMenuItem
        '
        Me.FuncionáriosToolStripMenuItem.Image = CType(resources.GetObject("FuncionáriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FuncionáriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FuncionáriosToolStripMenuItem.Name = "FuncionáriosToolStripMenuItem"
        Me.FuncionáriosToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.FuncionáriosToolStripMenuItem.Text = "Funcionários"
        Me.FuncionáriosToolStripMenuItem.Visible = False
        '
        'TiposDeDívidasToolStripMenuItem
        '
        Me.TiposDeDívidasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConcedidasToolStripMenuItem})
        Me.TiposDeDívidasToolStripMenuItem.Image = CType(resources.GetObject("TiposDeDívidasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TiposDeDívidasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TiposDeDívidasToolStripMenuItem.Name = "TiposDeDívidasToolStripMenuItem"
        Me.TiposDeDívidasToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.TiposDeDívidasToolStripMenuItem.Text = "Tipos de dívidas"
        '
        'ConcedidasToolStripMenuItem
        '
        Me.ConcedidasToolStripMenuItem.Name = "ConcedidasToolStripMenuItem"
        Me.ConcedidasToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.ConcedidasToolStripMenuItem.Text = "Concebidas"
        '
        'TerritórioeEEndereçosToolStripMenuItem
        '
        Me.TerritórioeEEndereçosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaísesToolStripMenuItem, Me.ProvínciasToolStripMenuItem, Me.MunicípiosToolStripMenuItem, Me.CidadesToolStripMenuItem, Me.ComunasToolStripMenuItem, Me.BairrosToolStripMenuItem})
        Me.TerritórioeEEndereçosToolStripMenuItem.Image = CType(resources.GetObject("TerritórioeEEndereçosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerritórioeEEndereçosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TerritórioeEEndereçosToolStripMenuItem.Name = "TerritórioeEEndereçosToolStripMenuItem"
        Me.TerritórioeEEndereçosToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.TerritórioeEEndereçosToolStripMenuItem.Text = "Territórios e endereços"
        '
        'PaísesToolStripMenuItem
        '
        Me.PaísesToolStripMenuItem.Name = "PaísesToolStripMenuItem"
        Me.PaísesToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.PaísesToolStripMenuItem.Text = "Países"
        '
        'ProvínciasToolStripMenuItem
        '
        Me.ProvínciasToolStripMenuItem.Name = "ProvínciasToolStripMenuItem"
        Me.ProvínciasToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.ProvínciasToolStripMenuItem.Text = "Províncias"
        '
        'MunicípiosToolStripMenuItem
        '
        Me.MunicípiosToolStripMenuItem.Name = "MunicípiosToolStripMenuItem"
        Me.MunicípiosToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.MunicípiosToolStripMenuItem.Text = "Municípios"
        '
        'CidadesToolStripMenuItem
        '
        Me.CidadesToolStripMenuItem.Name = "CidadesToolStripMenuItem"
        Me.CidadesToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.CidadesToolStripMenuItem.Text = "Cidades"
        '
        'ComunasToolStripMenuItem
        '
        Me.ComunasToolStripMenuItem.Name = "ComunasToolStripMenuItem"
        Me.ComunasToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.ComunasToolStripMenuItem.Text = "Comunas"
        '
        'BairrosToolStripMenuItem
        '
        Me.BairrosToolStripMenuItem.Name = "BairrosToolStripMenuItem"
        Me.BairrosToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.BairrosToolStripMenuItem.Text = "Bairros"
        '
        'ContasBancáriasToolStripMenuItem
        '
        Me.ContasBancáriasToolStripMenuItem.Image = CType(resources.GetObject("ContasBancáriasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContasBancáriasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContasBancáriasToolStripMenuItem.Name = "ContasBancáriasToolStripMenuItem"
        Me.ContasBancáriasToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.ContasBancáriasToolStripMenuItem.Text = "Contas bancárias"
        '
        'GestãoDeAssinaturasToolStripMenuItem
        '
        Me.GestãoDeAssinaturasToolStripMenuItem.Image = CType(resources.GetObject("GestãoDeAssinaturasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GestãoDeAssinaturasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GestãoDeAssinaturasToolStripMenuItem.Name = "GestãoDeAssinaturasToolStripMenuItem"
        Me.GestãoDeAssinaturasToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.GestãoDeAssinaturasToolStripMenuItem.Text = "Gestão de assinaturas"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(249, 6)
        '
        'UtilizadoresToolStripMenuItem
        '
        Me.UtilizadoresToolStripMenuItem.Image = CType(resources.GetObject("UtilizadoresToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UtilizadoresToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilizadoresToolStripMenuItem.Name = "UtilizadoresToolStripMenuItem"
        Me.UtilizadoresToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.UtilizadoresToolStripMenuItem.Text = "Utilizadores"
        '
        'TabelasFiscaisToolStripMenuItem
        '
        Me.TabelasFiscaisToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MotivosDeIsençãoToolStripMenuItem1, Me.ImpostosToolStripMenuItem, Me.TiposDeDocumentosToolStripMenuItem})
        Me.TabelasFiscaisToolStripMenuItem.Image = CType(resources.GetObject("TabelasFiscaisToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TabelasFiscaisToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TabelasFiscaisToolStripMenuItem.Name = "TabelasFiscaisToolStripMenuItem"
        Me.TabelasFiscaisToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.TabelasFiscaisToolStripMenuItem.Text = "Tabelas Fiscais"
        '
        'MotivosDeIsençãoToolStripMenuItem1
        '
        Me.MotivosDeIsençãoToolStripMenuItem1.Image = CType(resources.GetObject("MotivosDeIsençãoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MotivosDeIsençãoToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MotivosDeIsençãoToolStripMenuItem1.Name = "MotivosDeIsençãoToolStripMenuItem1"
        Me.MotivosDeIsençãoToolStripMenuItem1.Size = New System.Drawing.Size(241, 30)
        Me.MotivosDeIsençãoToolStripMenuItem1.Text = "Motivos de Isenção"
        '
        'ImpostosToolStripMenuItem
        '
        Me.ImpostosToolStripMenuItem.Image = CType(resources.GetObject("ImpostosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImpostosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImpostosToolStripMenuItem.Name = "ImpostosToolStripMenuItem"
        Me.ImpostosToolStripMenuItem.Size = New System.Drawing.Size(241, 30)
        Me.ImpostosToolStripMenuItem.Text = "Tipos de Impostos"
        '
        'TiposDeDocumentosToolStripMenuItem
        '
        Me.TiposDeDocumentosToolStripMenuItem.Image = CType(resources.GetObject("TiposDeDocumentosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TiposDeDocumentosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TiposDeDocumentosToolStripMenuItem.Name = "TiposDeDocumentosToolStripMenuItem"
        Me.TiposDeDocumentosToolStripMenuItem.Size = New System.Drawing.Size(241, 30)
        Me.TiposDeDocumentosToolStripMenuItem.Text = "Tipos de Documentos"
        '
        'opcaoTabelasAvancadas
        '
        Me.opcaoTabelasAvancadas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaogerirModulos})
        Me.opcaoTabelasAvancadas.Image = CType(resources.GetObject("opcaoTabelasAvancadas.Image"), System.Drawing.Image)
        Me.opcaoTabelasAvancadas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoTabelasAvancadas.Name = "opcaoTabelasAvancadas"
        Me.opcaoTabelasAvancadas.Size = New System.Drawing.Size(252, 30)
        Me.opcaoTabelasAvancadas.Text = "Avancado"
        '
        'botaogerirModulos
        '
        Me.botaogerirModulos.Image = CType(resources.GetObject("botaogerirModulos.Image"), System.Drawing.Image)
        Me.botaogerirModulos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaogerirModulos.Name = "botaogerirModulos"
        Me.botaogerirModulos.Size = New System.Drawing.Size(293, 30)
        Me.botaogerirModulos.Text = "Gerir Módulos da aplicação"
        '
        'MaisTabelasToolStripMenuItem
        '
        Me.MaisTabelasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RHCategoriasDeIntervaloToolStripMenuItem, Me.botaoTabelaCores, Me.ImpostoPredialToolStripMenuItem})
        Me.MaisTabelasToolStripMenuItem.Image = CType(resources.GetObject("MaisTabelasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MaisTabelasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MaisTabelasToolStripMenuItem.Name = "MaisTabelasToolStripMenuItem"
        Me.MaisTabelasToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.MaisTabelasToolStripMenuItem.Text = "Mais tabelas"
        '
        'RHCategoriasDeIntervaloToolStripMenuItem
        '
        Me.RHCategoriasDeIntervaloToolStripMenuItem.Name = "RHCategoriasDeIntervaloToolStripMenuItem"
        Me.RHCategoriasDeIntervaloToolStripMenuItem.Size = New System.Drawing.Size(294, 30)
        Me.RHCategoriasDeIntervaloToolStripMenuItem.Text = "RH - Categorias de Intervalo"
        '
        'botaoTabelaCores
        '
        Me.botaoTabelaCores.Image = CType(resources.GetObject("botaoTabelaCores.Image"), System.Drawing.Image)
        Me.botaoTabelaCores.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoTabelaCores.Name = "botaoTabelaCores"
        Me.botaoTabelaCores.Size = New System.Drawing.Size(294, 30)
        Me.botaoTabelaCores.Text = "Cores de Artigos"
        '
        'menuUtilitarios
        '
        Me.menuUtilitarios.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuCalculadoraDeIVA, Me.subMenuContabilidadeIntegrada, Me.itemSaft2, Me.EnviarRlatóriosToolStripMenuItem, Me.ItemReciclagem, Me.IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem, Me.SuperArmazémToolStripMenuItem, Me.PainelDeRelatóriosToolStripMenuItem, Me.FACTURAÇÃOELECTRÓNICAToolStripMenuItem})
        Me.menuUtilitarios.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuUtilitarios.Image = CType(resources.GetObject("menuUtilitarios.Image"), System.Drawing.Image)
        Me.menuUtilitarios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuUtilitarios.Name = "menuUtilitarios"
        Me.menuUtilitarios.Size = New System.Drawing.Size(101, 28)
        Me.menuUtilitarios.Text = "Utilitários"
        '
        'subMenuCalculadoraDeIVA
        '
        Me.subMenuCalculadoraDeIVA.Image = CType(resources.GetObject("subMenuCalculadoraDeIVA.Image"), System.Drawing.Image)
        Me.subMenuCalculadoraDeIVA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuCalculadoraDeIVA.Name = "subMenuCalculadoraDeIVA"
        Me.subMenuCalculadoraDeIVA.Size = New System.Drawing.Size(263, 30)
        Me.subMenuCalculadoraDeIVA.Text = "Calculadora de IVA"
        '
        'subMenuContabilidadeIntegrada
        '
        Me.subMenuContabilidadeIntegrada.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemContabilidadeLUCRO})
        Me.subMenuContabilidadeIntegrada.Image = CType(resources.GetObject("subMenuContabilidadeIntegrada.Image"), System.Drawing.Image)
        Me.subMenuContabilidadeIntegrada.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuContabilidadeIntegrada.Name = "subMenuContabilidadeIntegrada"
        Me.subMenuContabilidadeIntegrada.Size = New System.Drawing.Size(263, 30)
        Me.subMenuContabilidadeIntegrada.Text = "Contabilidade Integrada"
        '
        'itemContabilidadeLUCRO
        '
        Me.itemContabilidadeLUCRO.Image = CType(resources.GetObject("itemContabilidadeLUCRO.Image"), System.Drawing.Image)
        Me.itemContabilidadeLUCRO.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemContabilidadeLUCRO.Name = "itemContabilidadeLUCRO"
        Me.itemContabilidadeLUCRO.Size = New System.Drawing.Size(223, 30)
        Me.itemContabilidadeLUCRO.Text = "Apuramento de lucro"
        '
        'itemSaft2
        '
        Me.itemSaft2.Image = CType(resources.GetObject("itemSaft2.Image"), System.Drawing.Image)
        Me.itemSaft2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemSaft2.Name = "itemSaft2"
        Me.itemSaft2.Size = New System.Drawing.Size(263, 30)
        Me.itemSaft2.Text = "Gestor de Ficheiro SAFT (AO)"
        '
        'EnviarRlatóriosToolStripMenuItem
        '
        Me.EnviarRlatóriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemConfigurarEmail2})
        Me.EnviarRlatóriosToolStripMenuItem.Image = CType(resources.GetObject("EnviarRlatóriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnviarRlatóriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EnviarRlatóriosToolStripMenuItem.Name = "EnviarRlatóriosToolStripMenuItem"
        Me.EnviarRlatóriosToolStripMenuItem.Size = New System.Drawing.Size(263, 30)
        Me.EnviarRlatóriosToolStripMenuItem.Text = "Enviar Rlatórios"
        '
        'itemConfigurarEmail2
        '
        Me.itemConfigurarEmail2.Name = "itemConfigurarEmail2"
        Me.itemConfigurarEmail2.Size = New System.Drawing.Size(224, 22)
        Me.itemConfigurarEmail2.Text = "Configurar email Local"
        '
        'ItemReciclagem
        '
        Me.ItemReciclagem.Image = CType(resources.GetObject("ItemReciclagem.Image"), System.Drawing.Image)
        Me.ItemReciclagem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ItemReciclagem.Name = "ItemReciclagem"
        Me.ItemReciclagem.Size = New System.Drawing.Size(263, 30)
        Me.ItemReciclagem.Text = "Reciclagem"
        '
        'IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem
        '
        Me.IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProdutosToolStripMenuItem2, Me.ServiçoToolStripMenuItem})
        Me.IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem.Image = CType(resources.GetObject("IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem.Name = "IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem"
        Me.IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem.Size = New System.Drawing.Size(263, 30)
        Me.IMPORTAÇÃOeXPORTAÇÃOToolStripMenuItem.Text = "Importação/Exportação"
        '
        'ProdutosToolStripMenuItem2
        '
        Me.ProdutosToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportarToolStripMenuItem, Me.ExportarToolStripMenuItem1})
        Me.ProdutosToolStripMenuItem2.Image = CType(resources.GetObject("ProdutosToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ProdutosToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosToolStripMenuItem2.Name = "ProdutosToolStripMenuItem2"
        Me.ProdutosToolStripMenuItem2.Size = New System.Drawing.Size(141, 30)
        Me.ProdutosToolStripMenuItem2.Text = "Produtos"
        '
        'ImportarToolStripMenuItem
        '
        Me.ImportarToolStripMenuItem.Image = CType(resources.GetObject("ImportarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportarToolStripMenuItem.Name = "ImportarToolStripMenuItem"
        Me.ImportarToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ImportarToolStripMenuItem.Text = "Importar"
        '
        'ExportarToolStripMenuItem1
        '
        Me.ExportarToolStripMenuItem1.Image = CType(resources.GetObject("ExportarToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ExportarToolStripMenuItem1.Name = "ExportarToolStripMenuItem1"
        Me.ExportarToolStripMenuItem1.Size = New System.Drawing.Size(132, 22)
        Me.ExportarToolStripMenuItem1.Text = "Exportar"
        '
        'ServiçoToolStripMenuItem
        '
        Me.ServiçoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportarToolStripMenuItem2})
        Me.ServiçoToolStripMenuItem.Name = "ServiçoToolStripMenuItem"
        Me.ServiçoToolStripMenuItem.Size = New System.Drawing.Size(141, 30)
        Me.ServiçoToolStripMenuItem.Text = "Serviço"
        '
        'ExportarToolStripMenuItem2
        '
        Me.ExportarToolStripMenuItem2.Name = "ExportarToolStripMenuItem2"
        Me.ExportarToolStripMenuItem2.Size = New System.Drawing.Size(129, 22)
        Me.ExportarToolStripMenuItem2.Text = "Exportar"
        '
        'SuperArmazémToolStripMenuItem
        '
        Me.SuperArmazémToolStripMenuItem.Image = CType(resources.GetObject("SuperArmazémToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SuperArmazémToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SuperArmazémToolStripMenuItem.Name = "SuperArmazémToolStripMenuItem"
        Me.SuperArmazémToolStripMenuItem.Size = New System.Drawing.Size(263, 30)
        Me.SuperArmazémToolStripMenuItem.Text = "Super Armazém"
        '
        'PainelDeRelatóriosToolStripMenuItem
        '
        Me.PainelDeRelatóriosToolStripMenuItem.Image = CType(resources.GetObject("PainelDeRelatóriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PainelDeRelatóriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PainelDeRelatóriosToolStripMenuItem.Name = "PainelDeRelatóriosToolStripMenuItem"
        Me.PainelDeRelatóriosToolStripMenuItem.Size = New System.Drawing.Size(263, 30)
        Me.PainelDeRelatóriosToolStripMenuItem.Text = "Painel de Relatórios"
        '
        'FACTURAÇÃOELECTRÓNICAToolStripMenuItem
        '
        Me.FACTURAÇÃOELECTRÓNICAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SolicitarSériesDeDocumentosToolStripMenuItem, Me.ActivarAFacturaçãoElectronicaToolStripMenuItem})
        Me.FACTURAÇÃOELECTRÓNICAToolStripMenuItem.Name = "FACTURAÇÃOELECTRÓNICAToolStripMenuItem"
        Me.FACTURAÇÃOELECTRÓNICAToolStripMenuItem.Size = New System.Drawing.Size(263, 30)
        Me.FACTURAÇÃOELECTRÓNICAToolStripMenuItem.Text = "Facturação Electrónica"
        '
        'SolicitarSériesDeDocumentosToolStripMenuItem
        '
        Me.SolicitarSériesDeDocumentosToolStripMenuItem.Name = "SolicitarSériesDeDocumentosToolStripMenuItem"
        Me.SolicitarSériesDeDocumentosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SolicitarSériesDeDocumentosToolStripMenuItem.Text = "Solicitar Séries de Documentos"
        '
        'ActivarAFacturaçãoElectronicaToolStripMenuItem
        '
        Me.ActivarAFacturaçãoElectronicaToolStripMenuItem.Name = "ActivarAFacturaçãoElectronicaToolStripMenuItem"
        Me.ActivarAFacturaçãoElectronicaToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ActivarAFacturaçãoElectronicaToolStripMenuItem.Text = "Activar a Facturação Electronica"
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.ManutençãoDoAplicativoToolStripMenuItem, Me.ToolStripSeparator9, Me.GestãoDeMódulosToolStripMenuItem})
        Me.AjudaToolStripMenuItem.Image = CType(resources.GetObject("AjudaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AjudaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.Size = New System.Drawing.Size(88, 28)
        Me.AjudaToolStripMenuItem.Text = "Ajuda"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(283, 6)
        '
        'ManutençãoDoAplicativoToolStripMenuItem
        '
        Me.ManutençãoDoAplicativoToolStripMenuItem.Image = CType(resources.GetObject("ManutençãoDoAplicativoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManutençãoDoAplicativoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ManutençãoDoAplicativoToolStripMenuItem.Name = "ManutençãoDoAplicativoToolStripMenuItem"
        Me.ManutençãoDoAplicativoToolStripMenuItem.Size = New System.Drawing.Size(286, 30)
        Me.ManutençãoDoAplicativoToolStripMenuItem.Text = "Manutenção do Aplicativo"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(283, 6)
        '
        'GestãoDeMódulosToolStripMenuItem
        '
        Me.GestãoDeMódulosToolStripMenuItem.Image = CType(resources.GetObject("GestãoDeMódulosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GestãoDeMódulosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GestãoDeMódulosToolStripMenuItem.Name = "GestãoDeMódulosToolStripMenuItem"
        Me.GestãoDeMódulosToolStripMenuItem.Size = New System.Drawing.Size(286, 30)
        Me.GestãoDeMódulosToolStripMenuItem.Text = "Gestão de Módulos"
        '
        'menuExposicao
        '
        Me.menuExposicao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnviarEmailToolStripMenuItem, Me.TerminarUmRestauroToolStripMenuItem, Me.MegaMenuToolStripMenuItem, Me.OutrosDocumentosToolStripMenuItem, Me.OpçõesDeManutençãoToolStripMenuItem, Me.VerUsuáriosOnlineToolStripMenuItem, Me.OMeuRelatórioDeVendasToolStripMenuItem, Me.TodosDocumentosDeVendaToolStripMenuItem})
        Me.menuExposicao.Name = "menuExposicao"
        Me.menuExposicao.Size = New System.Drawing.Size(95, 28)
        Me.menuExposicao.Text = "Exposição"
        '
        'EnviarEmailToolStripMenuItem
        '
        Me.EnviarEmailToolStripMenuItem.Name = "EnviarEmailToolStripMenuItem"
        Me.EnviarEmailToolStripMenuItem.Size = New System.Drawing.Size(292, 24)
        Me.EnviarEmailToolStripMenuItem.Text = "Enviar email"
        '
        'TerminarUmRestauroToolStripMenuItem
        '
        Me.TerminarUmRestauroToolStripMenuItem.Name = "TerminarUmRestauroToolStripMenuItem"
        Me.TerminarUmRestauroToolStripMenuItem.Size = New System.Drawing.Size(292, 24)
        Me.TerminarUmRestauroToolStripMenuItem.Text = "Terminar um restauro"
        '
        'MegaMenuToolStripMenuItem
        '
        Me.MegaMenuToolStripMenuItem.Name = "MegaMenuToolStripMenuItem"
        Me.MegaMenuToolStripMenuItem.Size = New System.Drawing.Size(292, 24)
        Me.MegaMenuToolStripMenuItem.Text = "Mega Menu"
        '
        'OutrosDocumentosToolStripMenuItem
        '
        Me.OutrosDocumentosToolStripMenuItem.Name = "OutrosDocumentosToolStripMenuItem"
        Me.OutrosDocumentosToolStripMenuItem.Size = New System.Drawing.Size(292, 24)
        Me.OutrosDocumentosToolStripMenuItem.Text = "Outros documentos"
        '
        'OpçõesDeManutençãoToolStripMenuItem
        '
        Me.OpçõesDeManutençãoToolStripMenuItem.Name = "OpçõesDeManutençãoToolStripMenuItem"
        Me.OpçõesDeManutençãoToolStripMenuItem.Size = New System.Drawing.Size(292, 24)
        Me.OpçõesDeManutençãoToolStripMenuItem.Text = "Opções de manutenção"
        '
        'VerUsuáriosOnlineToolStripMenuItem
        '
        Me.VerUsuáriosOnlineToolStripMenuItem.Name = "VerUsuáriosOnlineToolStripMenuItem"
        Me.VerUsuáriosOnlineToolStripMenuItem.Size = New System.Drawing.Size(292, 24)
        Me.VerUsuáriosOnlineToolStripMenuItem.Text = "Ver usuários online"
        '
        'OMeuRelatórioDeVendasToolStripMenuItem
        '
        Me.OMeuRelatórioDeVendasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetalhadoToolStripMenuItem, Me.SintéticoToolStripMenuItem})
        Me.OMeuRelatórioDeVendasToolStripMenuItem.Name = "OMeuRelatórioDeVendasToolStripMenuItem"
        Me.OMeuRelatórioDeVendasToolStripMenuItem.Size = New System.Drawing.Size(292, 24)
        Me.OMeuRelatórioDeVendasToolStripMenuItem.Text = "O meu relatório de vendas"
        '
        'DetalhadoToolStripMenuItem
        '
        Me.DetalhadoToolStripMenuItem.Name = "DetalhadoToolStripMenuItem"
        Me.DetalhadoToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.DetalhadoToolStripMenuItem.Text = "Detalhado"
        '
        'SintéticoToolStripMenuItem
        '
        Me.SintéticoToolStripMenuItem.Name = "SintéticoToolStripMenuItem"
        Me.SintéticoToolStripMenuItem.Size = New System.Drawing.Size(156, 24)
        Me.SintéticoToolStripMenuItem.Text = "Sintético"
        '
        'TodosDocumentosDeVendaToolStripMenuItem
        '
        Me.TodosDocumentosDeVendaToolStripMenuItem.Name = "TodosDocumentosDeVendaToolStripMenuItem"
        Me.TodosDocumentosDeVendaToolStripMenuItem.Size = New System.Drawing.Size(292, 24)
        Me.TodosDocumentosDeVendaToolStripMenuItem.Text = "Todos documentos de venda"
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
        Me.legendaRegisto.Visible = False
        '
        'ImpostoPredialToolStripMenuItem
        '
        Me.ImpostoPredialToolStripMenuItem.Name = "ImpostoPredialToolStripMenuItem"
        Me.ImpostoPredialToolStripMenuItem.Size = New System.Drawing.Size(294, 30)
        Me.ImpostoPredialToolStripMenuItem.Text = "Imposto Predial"
        '
        'FrmPainelDeControloM2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPainelDeControloM2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PAINEL DE CONTROLO"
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
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
