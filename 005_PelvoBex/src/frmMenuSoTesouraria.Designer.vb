<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSoTesouraria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSoTesouraria))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuServicos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuTesouraria = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoParametros = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuPagamentos = New System.Windows.Forms.ToolStripMenuItem()
        Me.itenPgmtoRecebido = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemPgmtoEfectuado = New System.Windows.Forms.ToolStripMenuItem()
        Me.subItemContas = New System.Windows.Forms.ToolStripMenuItem()
        Me.subItemContasaReceber = New System.Windows.Forms.ToolStripMenuItem()
        Me.subItemContasaPagar = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoDividasaFornecedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.NOTASDECOBRANÇAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoOrcamento = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuTerceiros = New System.Windows.Forms.ToolStripDropDownButton()
        Me.itemCliente1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemFornecedor1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoDefinicoes = New System.Windows.Forms.ToolStripDropDownButton()
        Me.itemDefinicoesGerais = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemDefinicoesDeVendas = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemEmailLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerirClassesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerirRubricasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuSeguranca1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.itemUitilizadores1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemReciclagem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemMudaSenha1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemBackUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoVoltar1 = New System.Windows.Forms.ToolStripButton()
        Me.botaoVoltarSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.menuCaixa = New System.Windows.Forms.ToolStripDropDownButton()
        Me.opcaoAbrirCaixa = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoFecharCaixa = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemReabrirCaixa = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoMudarDeUsuario2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MudarDeSenhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PainelDeControloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestãoDosMódulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbrirTurnoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoQuantoRecebi = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemRelatorioDePS = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemDiario = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemMensal = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoENtradaSaidaManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemContasAReceber = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemContasAPagar = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrçamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subItemOrcamentoMensal = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuUtilitarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuCalculadoraDeIVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuContabilidadeIntegrada = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemContabilidadeLUCRO = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemSaft2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AJUDAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuProgramador = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRegisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreOAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoDaAplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.legendaInfoTurno = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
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
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentro.SuspendLayout()
        Me.contentorEsquerda.SuspendLayout()
        Me.menuCompleto.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1155, 731)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1155, 694)
        Me.Panel3.TabIndex = 1
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1155, 694)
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
        Me.contentorCentro.Size = New System.Drawing.Size(996, 694)
        Me.contentorCentro.TabIndex = 2
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.Color.Transparent
        Me.contentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 24)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(996, 670)
        Me.contentorSala.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(996, 24)
        Me.Panel5.TabIndex = 1
        Me.Panel5.Visible = False
        '
        'contentorEsquerda
        '
        Me.contentorEsquerda.BackColor = System.Drawing.Color.White
        Me.contentorEsquerda.Controls.Add(Me.menuCompleto)
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(159, 694)
        Me.contentorEsquerda.TabIndex = 1
        '
        'menuCompleto
        '
        Me.menuCompleto.Dock = System.Windows.Forms.DockStyle.Left
        Me.menuCompleto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCompleto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.menuServicos, Me.ToolStripSeparator6, Me.menuTesouraria, Me.ToolStripSeparator3, Me.botaoParametros, Me.ToolStripSeparator8, Me.botaoOrcamento, Me.ToolStripSeparator5, Me.menuTerceiros, Me.ToolStripSeparator1, Me.botaoDefinicoes, Me.ToolStripSeparator2, Me.menuSeguranca1, Me.botaoVoltar1, Me.botaoVoltarSeparador, Me.menuCaixa, Me.ToolStripSeparator4})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(116, 694)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(113, 6)
        '
        'menuServicos
        '
        Me.menuServicos.Image = CType(resources.GetObject("menuServicos.Image"), System.Drawing.Image)
        Me.menuServicos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuServicos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuServicos.Name = "menuServicos"
        Me.menuServicos.Size = New System.Drawing.Size(113, 56)
        Me.menuServicos.Text = "Início"
        Me.menuServicos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(113, 6)
        '
        'menuTesouraria
        '
        Me.menuTesouraria.Image = CType(resources.GetObject("menuTesouraria.Image"), System.Drawing.Image)
        Me.menuTesouraria.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuTesouraria.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuTesouraria.Name = "menuTesouraria"
        Me.menuTesouraria.Size = New System.Drawing.Size(113, 56)
        Me.menuTesouraria.Text = "Registos"
        Me.menuTesouraria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuTesouraria.ToolTipText = "Painel de registo de despesas e receitas"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(113, 6)
        '
        'botaoParametros
        '
        Me.botaoParametros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuPagamentos, Me.subItemContas, Me.botaoDividasaFornecedores, Me.NOTASDECOBRANÇAToolStripMenuItem})
        Me.botaoParametros.Image = CType(resources.GetObject("botaoParametros.Image"), System.Drawing.Image)
        Me.botaoParametros.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoParametros.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoParametros.Name = "botaoParametros"
        Me.botaoParametros.Size = New System.Drawing.Size(113, 56)
        Me.botaoParametros.Text = "Contas"
        Me.botaoParametros.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoParametros.ToolTipText = "Ir em Contas à pagar e à receber"
        '
        'subMenuPagamentos
        '
        Me.subMenuPagamentos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itenPgmtoRecebido, Me.itemPgmtoEfectuado})
        Me.subMenuPagamentos.Image = CType(resources.GetObject("subMenuPagamentos.Image"), System.Drawing.Image)
        Me.subMenuPagamentos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuPagamentos.Name = "subMenuPagamentos"
        Me.subMenuPagamentos.Size = New System.Drawing.Size(257, 30)
        Me.subMenuPagamentos.Text = "Pagamentos"
        '
        'itenPgmtoRecebido
        '
        Me.itenPgmtoRecebido.Image = CType(resources.GetObject("itenPgmtoRecebido.Image"), System.Drawing.Image)
        Me.itenPgmtoRecebido.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itenPgmtoRecebido.Name = "itenPgmtoRecebido"
        Me.itenPgmtoRecebido.Size = New System.Drawing.Size(169, 30)
        Me.itenPgmtoRecebido.Text = "Recebidos"
        '
        'itemPgmtoEfectuado
        '
        Me.itemPgmtoEfectuado.Image = CType(resources.GetObject("itemPgmtoEfectuado.Image"), System.Drawing.Image)
        Me.itemPgmtoEfectuado.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemPgmtoEfectuado.Name = "itemPgmtoEfectuado"
        Me.itemPgmtoEfectuado.Size = New System.Drawing.Size(169, 30)
        Me.itemPgmtoEfectuado.Text = "Efectuados"
        '
        'subItemContas
        '
        Me.subItemContas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subItemContasaReceber, Me.subItemContasaPagar})
        Me.subItemContas.Image = CType(resources.GetObject("subItemContas.Image"), System.Drawing.Image)
        Me.subItemContas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subItemContas.Name = "subItemContas"
        Me.subItemContas.Size = New System.Drawing.Size(257, 30)
        Me.subItemContas.Text = "Contas"
        '
        'subItemContasaReceber
        '
        Me.subItemContasaReceber.Image = CType(resources.GetObject("subItemContasaReceber.Image"), System.Drawing.Image)
        Me.subItemContasaReceber.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subItemContasaReceber.Name = "subItemContasaReceber"
        Me.subItemContasaReceber.Size = New System.Drawing.Size(165, 30)
        Me.subItemContasaReceber.Text = "À Receber"
        '
        'subItemContasaPagar
        '
        Me.subItemContasaPagar.Image = CType(resources.GetObject("subItemContasaPagar.Image"), System.Drawing.Image)
        Me.subItemContasaPagar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subItemContasaPagar.Name = "subItemContasaPagar"
        Me.subItemContasaPagar.Size = New System.Drawing.Size(165, 30)
        Me.subItemContasaPagar.Text = "À Pagar"
        Me.subItemContasaPagar.Visible = False
        '
        'botaoDividasaFornecedores
        '
        Me.botaoDividasaFornecedores.Image = CType(resources.GetObject("botaoDividasaFornecedores.Image"), System.Drawing.Image)
        Me.botaoDividasaFornecedores.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoDividasaFornecedores.Name = "botaoDividasaFornecedores"
        Me.botaoDividasaFornecedores.Size = New System.Drawing.Size(257, 30)
        Me.botaoDividasaFornecedores.Text = "Dívidas à fornecedores"
        '
        'NOTASDECOBRANÇAToolStripMenuItem
        '
        Me.NOTASDECOBRANÇAToolStripMenuItem.Image = CType(resources.GetObject("NOTASDECOBRANÇAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NOTASDECOBRANÇAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NOTASDECOBRANÇAToolStripMenuItem.Name = "NOTASDECOBRANÇAToolStripMenuItem"
        Me.NOTASDECOBRANÇAToolStripMenuItem.Size = New System.Drawing.Size(257, 30)
        Me.NOTASDECOBRANÇAToolStripMenuItem.Text = "Notas de Cobrança"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(113, 6)
        '
        'botaoOrcamento
        '
        Me.botaoOrcamento.Image = CType(resources.GetObject("botaoOrcamento.Image"), System.Drawing.Image)
        Me.botaoOrcamento.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoOrcamento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoOrcamento.Name = "botaoOrcamento"
        Me.botaoOrcamento.Size = New System.Drawing.Size(113, 56)
        Me.botaoOrcamento.Text = "Orçamento"
        Me.botaoOrcamento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoOrcamento.ToolTipText = "Ir no painel de orçamento"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(113, 6)
        '
        'menuTerceiros
        '
        Me.menuTerceiros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemCliente1, Me.itemFornecedor1})
        Me.menuTerceiros.Image = CType(resources.GetObject("menuTerceiros.Image"), System.Drawing.Image)
        Me.menuTerceiros.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuTerceiros.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuTerceiros.Name = "menuTerceiros"
        Me.menuTerceiros.Size = New System.Drawing.Size(113, 56)
        Me.menuTerceiros.Text = "TERCEIROS"
        Me.menuTerceiros.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuTerceiros.ToolTipText = "Ir em Clientes e Fornecedores"
        '
        'itemCliente1
        '
        Me.itemCliente1.Image = CType(resources.GetObject("itemCliente1.Image"), System.Drawing.Image)
        Me.itemCliente1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemCliente1.Name = "itemCliente1"
        Me.itemCliente1.Size = New System.Drawing.Size(188, 30)
        Me.itemCliente1.Text = "Clientes"
        '
        'itemFornecedor1
        '
        Me.itemFornecedor1.Image = CType(resources.GetObject("itemFornecedor1.Image"), System.Drawing.Image)
        Me.itemFornecedor1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemFornecedor1.Name = "itemFornecedor1"
        Me.itemFornecedor1.Size = New System.Drawing.Size(188, 30)
        Me.itemFornecedor1.Text = "Fornecedores"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(113, 6)
        '
        'botaoDefinicoes
        '
        Me.botaoDefinicoes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemDefinicoesGerais, Me.itemDefinicoesDeVendas, Me.itemEmailLocal})
        Me.botaoDefinicoes.Image = CType(resources.GetObject("botaoDefinicoes.Image"), System.Drawing.Image)
        Me.botaoDefinicoes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoDefinicoes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoDefinicoes.Name = "botaoDefinicoes"
        Me.botaoDefinicoes.Size = New System.Drawing.Size(113, 56)
        Me.botaoDefinicoes.Text = "DEFINIÇÕES"
        Me.botaoDefinicoes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoDefinicoes.ToolTipText = "Ir em definições"
        '
        'itemDefinicoesGerais
        '
        Me.itemDefinicoesGerais.Image = CType(resources.GetObject("itemDefinicoesGerais.Image"), System.Drawing.Image)
        Me.itemDefinicoesGerais.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemDefinicoesGerais.Name = "itemDefinicoesGerais"
        Me.itemDefinicoesGerais.Size = New System.Drawing.Size(184, 30)
        Me.itemDefinicoesGerais.Text = "Gerais"
        '
        'itemDefinicoesDeVendas
        '
        Me.itemDefinicoesDeVendas.Image = CType(resources.GetObject("itemDefinicoesDeVendas.Image"), System.Drawing.Image)
        Me.itemDefinicoesDeVendas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemDefinicoesDeVendas.Name = "itemDefinicoesDeVendas"
        Me.itemDefinicoesDeVendas.Size = New System.Drawing.Size(184, 30)
        Me.itemDefinicoesDeVendas.Text = "De tesouraria"
        '
        'itemEmailLocal
        '
        Me.itemEmailLocal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GerirClassesToolStripMenuItem, Me.GerirRubricasToolStripMenuItem})
        Me.itemEmailLocal.Name = "itemEmailLocal"
        Me.itemEmailLocal.Size = New System.Drawing.Size(184, 30)
        Me.itemEmailLocal.Text = "Definições"
        '
        'GerirClassesToolStripMenuItem
        '
        Me.GerirClassesToolStripMenuItem.Name = "GerirClassesToolStripMenuItem"
        Me.GerirClassesToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.GerirClassesToolStripMenuItem.Text = "Gerir Classes"
        '
        'GerirRubricasToolStripMenuItem
        '
        Me.GerirRubricasToolStripMenuItem.Name = "GerirRubricasToolStripMenuItem"
        Me.GerirRubricasToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.GerirRubricasToolStripMenuItem.Text = "Gerir Rubricas"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(113, 6)
        '
        'menuSeguranca1
        '
        Me.menuSeguranca1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemUitilizadores1, Me.itemReciclagem1, Me.itemMudaSenha1, Me.itemBackUp})
        Me.menuSeguranca1.Image = CType(resources.GetObject("menuSeguranca1.Image"), System.Drawing.Image)
        Me.menuSeguranca1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuSeguranca1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuSeguranca1.Name = "menuSeguranca1"
        Me.menuSeguranca1.Size = New System.Drawing.Size(113, 56)
        Me.menuSeguranca1.Text = "SEGURANÇA"
        Me.menuSeguranca1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuSeguranca1.ToolTipText = "Ir em segurança"
        '
        'itemUitilizadores1
        '
        Me.itemUitilizadores1.Image = CType(resources.GetObject("itemUitilizadores1.Image"), System.Drawing.Image)
        Me.itemUitilizadores1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemUitilizadores1.Name = "itemUitilizadores1"
        Me.itemUitilizadores1.Size = New System.Drawing.Size(316, 30)
        Me.itemUitilizadores1.Text = "Utilizadores"
        '
        'itemReciclagem1
        '
        Me.itemReciclagem1.Image = CType(resources.GetObject("itemReciclagem1.Image"), System.Drawing.Image)
        Me.itemReciclagem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemReciclagem1.Name = "itemReciclagem1"
        Me.itemReciclagem1.Size = New System.Drawing.Size(316, 30)
        Me.itemReciclagem1.Text = "Reciclagem"
        '
        'itemMudaSenha1
        '
        Me.itemMudaSenha1.Image = CType(resources.GetObject("itemMudaSenha1.Image"), System.Drawing.Image)
        Me.itemMudaSenha1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemMudaSenha1.Name = "itemMudaSenha1"
        Me.itemMudaSenha1.Size = New System.Drawing.Size(316, 30)
        Me.itemMudaSenha1.Text = "Alterar minha senha"
        '
        'itemBackUp
        '
        Me.itemBackUp.Image = CType(resources.GetObject("itemBackUp.Image"), System.Drawing.Image)
        Me.itemBackUp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemBackUp.Name = "itemBackUp"
        Me.itemBackUp.Size = New System.Drawing.Size(316, 30)
        Me.itemBackUp.Text = "Cópia de segurança e restauro"
        '
        'botaoVoltar1
        '
        Me.botaoVoltar1.Image = CType(resources.GetObject("botaoVoltar1.Image"), System.Drawing.Image)
        Me.botaoVoltar1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltar1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoVoltar1.Name = "botaoVoltar1"
        Me.botaoVoltar1.Size = New System.Drawing.Size(113, 56)
        Me.botaoVoltar1.Text = "Voltar"
        Me.botaoVoltar1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'botaoVoltarSeparador
        '
        Me.botaoVoltarSeparador.Name = "botaoVoltarSeparador"
        Me.botaoVoltarSeparador.Size = New System.Drawing.Size(113, 6)
        '
        'menuCaixa
        '
        Me.menuCaixa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAbrirCaixa, Me.opcaoFecharCaixa, Me.itemReabrirCaixa})
        Me.menuCaixa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCaixa.Image = CType(resources.GetObject("menuCaixa.Image"), System.Drawing.Image)
        Me.menuCaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuCaixa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuCaixa.Name = "menuCaixa"
        Me.menuCaixa.Size = New System.Drawing.Size(113, 56)
        Me.menuCaixa.Text = "CAIXA"
        Me.menuCaixa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'opcaoAbrirCaixa
        '
        Me.opcaoAbrirCaixa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opcaoAbrirCaixa.Image = CType(resources.GetObject("opcaoAbrirCaixa.Image"), System.Drawing.Image)
        Me.opcaoAbrirCaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoAbrirCaixa.Name = "opcaoAbrirCaixa"
        Me.opcaoAbrirCaixa.Size = New System.Drawing.Size(288, 30)
        Me.opcaoAbrirCaixa.Text = "Ver"
        '
        'opcaoFecharCaixa
        '
        Me.opcaoFecharCaixa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opcaoFecharCaixa.Image = CType(resources.GetObject("opcaoFecharCaixa.Image"), System.Drawing.Image)
        Me.opcaoFecharCaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoFecharCaixa.Name = "opcaoFecharCaixa"
        Me.opcaoFecharCaixa.Size = New System.Drawing.Size(288, 30)
        Me.opcaoFecharCaixa.Text = "Ver documentos por lançar"
        '
        'itemReabrirCaixa
        '
        Me.itemReabrirCaixa.Name = "itemReabrirCaixa"
        Me.itemReabrirCaixa.Size = New System.Drawing.Size(288, 30)
        Me.itemReabrirCaixa.Text = "Reabrir a caixa"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(113, 6)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1155, 37)
        Me.Panel2.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MenuStrip1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(958, 37)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.DocumentosToolStripMenuItem, Me.menuUtilitarios, Me.AJUDAToolStripMenuItem, Me.legendaInfoTurno})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(958, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoSair, Me.botaoMudarDeUsuario2, Me.botaoReiniciar2, Me.MudarDeSenhaToolStripMenuItem, Me.PainelDeControloToolStripMenuItem, Me.GestãoDosMódulosToolStripMenuItem, Me.FecharCaixaToolStripMenuItem, Me.AbrirTurnoToolStripMenuItem, Me.botaoQuantoRecebi})
        Me.AplicaçãoToolStripMenuItem.Image = CType(resources.GetObject("AplicaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AplicaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AplicaçãoToolStripMenuItem.Name = "AplicaçãoToolStripMenuItem"
        Me.AplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(122, 28)
        Me.AplicaçãoToolStripMenuItem.Text = "Aplicação"
        '
        'botaoSair
        '
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(264, 38)
        Me.botaoSair.Text = "Sair do Aplicativo"
        '
        'botaoMudarDeUsuario2
        '
        Me.botaoMudarDeUsuario2.Image = CType(resources.GetObject("botaoMudarDeUsuario2.Image"), System.Drawing.Image)
        Me.botaoMudarDeUsuario2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoMudarDeUsuario2.Name = "botaoMudarDeUsuario2"
        Me.botaoMudarDeUsuario2.Size = New System.Drawing.Size(264, 38)
        Me.botaoMudarDeUsuario2.Text = "Mudar de usuário"
        '
        'botaoReiniciar2
        '
        Me.botaoReiniciar2.Image = CType(resources.GetObject("botaoReiniciar2.Image"), System.Drawing.Image)
        Me.botaoReiniciar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciar2.Name = "botaoReiniciar2"
        Me.botaoReiniciar2.Size = New System.Drawing.Size(264, 38)
        Me.botaoReiniciar2.Text = "Mudar de Aplicativo"
        Me.botaoReiniciar2.Visible = False
        '
        'MudarDeSenhaToolStripMenuItem
        '
        Me.MudarDeSenhaToolStripMenuItem.Name = "MudarDeSenhaToolStripMenuItem"
        Me.MudarDeSenhaToolStripMenuItem.Size = New System.Drawing.Size(264, 38)
        Me.MudarDeSenhaToolStripMenuItem.Text = "Mudar de senha"
        '
        'PainelDeControloToolStripMenuItem
        '
        Me.PainelDeControloToolStripMenuItem.Name = "PainelDeControloToolStripMenuItem"
        Me.PainelDeControloToolStripMenuItem.Size = New System.Drawing.Size(264, 38)
        Me.PainelDeControloToolStripMenuItem.Text = "Painel de dministração"
        '
        'GestãoDosMódulosToolStripMenuItem
        '
        Me.GestãoDosMódulosToolStripMenuItem.Image = CType(resources.GetObject("GestãoDosMódulosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GestãoDosMódulosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GestãoDosMódulosToolStripMenuItem.Name = "GestãoDosMódulosToolStripMenuItem"
        Me.GestãoDosMódulosToolStripMenuItem.Size = New System.Drawing.Size(264, 38)
        Me.GestãoDosMódulosToolStripMenuItem.Text = "Gestão dos módulos"
        '
        'FecharCaixaToolStripMenuItem
        '
        Me.FecharCaixaToolStripMenuItem.Name = "FecharCaixaToolStripMenuItem"
        Me.FecharCaixaToolStripMenuItem.Size = New System.Drawing.Size(264, 38)
        Me.FecharCaixaToolStripMenuItem.Text = "Fechar Caixa"
        '
        'AbrirTurnoToolStripMenuItem
        '
        Me.AbrirTurnoToolStripMenuItem.Name = "AbrirTurnoToolStripMenuItem"
        Me.AbrirTurnoToolStripMenuItem.Size = New System.Drawing.Size(264, 38)
        Me.AbrirTurnoToolStripMenuItem.Text = "Abrir turno"
        '
        'botaoQuantoRecebi
        '
        Me.botaoQuantoRecebi.Image = CType(resources.GetObject("botaoQuantoRecebi.Image"), System.Drawing.Image)
        Me.botaoQuantoRecebi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoQuantoRecebi.Name = "botaoQuantoRecebi"
        Me.botaoQuantoRecebi.Size = New System.Drawing.Size(264, 38)
        Me.botaoQuantoRecebi.Text = "Quanto Eu Recebi Hoje"
        '
        'DocumentosToolStripMenuItem
        '
        Me.DocumentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemRelatorioDePS, Me.itemContasAReceber, Me.itemContasAPagar, Me.OrçamentoToolStripMenuItem})
        Me.DocumentosToolStripMenuItem.Image = CType(resources.GetObject("DocumentosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DocumentosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DocumentosToolStripMenuItem.Name = "DocumentosToolStripMenuItem"
        Me.DocumentosToolStripMenuItem.Size = New System.Drawing.Size(138, 28)
        Me.DocumentosToolStripMenuItem.Text = "Documentos"
        '
        'itemRelatorioDePS
        '
        Me.itemRelatorioDePS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemDiario, Me.itemMensal, Me.GeralToolStripMenuItem, Me.botaoENtradaSaidaManual})
        Me.itemRelatorioDePS.Image = CType(resources.GetObject("itemRelatorioDePS.Image"), System.Drawing.Image)
        Me.itemRelatorioDePS.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemRelatorioDePS.Name = "itemRelatorioDePS"
        Me.itemRelatorioDePS.Size = New System.Drawing.Size(220, 30)
        Me.itemRelatorioDePS.Text = "Relatório"
        '
        'itemDiario
        '
        Me.itemDiario.Name = "itemDiario"
        Me.itemDiario.Size = New System.Drawing.Size(226, 24)
        Me.itemDiario.Text = "Diário"
        '
        'itemMensal
        '
        Me.itemMensal.Name = "itemMensal"
        Me.itemMensal.Size = New System.Drawing.Size(226, 24)
        Me.itemMensal.Text = "Mensal"
        '
        'GeralToolStripMenuItem
        '
        Me.GeralToolStripMenuItem.Name = "GeralToolStripMenuItem"
        Me.GeralToolStripMenuItem.Size = New System.Drawing.Size(226, 24)
        Me.GeralToolStripMenuItem.Text = "Geral"
        '
        'botaoENtradaSaidaManual
        '
        Me.botaoENtradaSaidaManual.Name = "botaoENtradaSaidaManual"
        Me.botaoENtradaSaidaManual.Size = New System.Drawing.Size(226, 24)
        Me.botaoENtradaSaidaManual.Text = "Ver Modelo Manual"
        '
        'itemContasAReceber
        '
        Me.itemContasAReceber.Image = CType(resources.GetObject("itemContasAReceber.Image"), System.Drawing.Image)
        Me.itemContasAReceber.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemContasAReceber.Name = "itemContasAReceber"
        Me.itemContasAReceber.Size = New System.Drawing.Size(220, 30)
        Me.itemContasAReceber.Text = "Contas à Receber"
        '
        'itemContasAPagar
        '
        Me.itemContasAPagar.Image = CType(resources.GetObject("itemContasAPagar.Image"), System.Drawing.Image)
        Me.itemContasAPagar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemContasAPagar.Name = "itemContasAPagar"
        Me.itemContasAPagar.Size = New System.Drawing.Size(220, 30)
        Me.itemContasAPagar.Text = "Contas à Pagar"
        '
        'OrçamentoToolStripMenuItem
        '
        Me.OrçamentoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subItemOrcamentoMensal})
        Me.OrçamentoToolStripMenuItem.Image = CType(resources.GetObject("OrçamentoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OrçamentoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OrçamentoToolStripMenuItem.Name = "OrçamentoToolStripMenuItem"
        Me.OrçamentoToolStripMenuItem.Size = New System.Drawing.Size(220, 30)
        Me.OrçamentoToolStripMenuItem.Text = "Orçamento"
        '
        'subItemOrcamentoMensal
        '
        Me.subItemOrcamentoMensal.Image = CType(resources.GetObject("subItemOrcamentoMensal.Image"), System.Drawing.Image)
        Me.subItemOrcamentoMensal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subItemOrcamentoMensal.Name = "subItemOrcamentoMensal"
        Me.subItemOrcamentoMensal.Size = New System.Drawing.Size(228, 30)
        Me.subItemOrcamentoMensal.Text = "Orçamento Mensal"
        '
        'menuUtilitarios
        '
        Me.menuUtilitarios.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuCalculadoraDeIVA, Me.subMenuContabilidadeIntegrada, Me.itemSaft2})
        Me.menuUtilitarios.Image = CType(resources.GetObject("menuUtilitarios.Image"), System.Drawing.Image)
        Me.menuUtilitarios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuUtilitarios.Name = "menuUtilitarios"
        Me.menuUtilitarios.Size = New System.Drawing.Size(109, 28)
        Me.menuUtilitarios.Text = "Utilitários"
        '
        'subMenuCalculadoraDeIVA
        '
        Me.subMenuCalculadoraDeIVA.Image = CType(resources.GetObject("subMenuCalculadoraDeIVA.Image"), System.Drawing.Image)
        Me.subMenuCalculadoraDeIVA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuCalculadoraDeIVA.Name = "subMenuCalculadoraDeIVA"
        Me.subMenuCalculadoraDeIVA.Size = New System.Drawing.Size(292, 30)
        Me.subMenuCalculadoraDeIVA.Text = "Calculadora de IVA"
        '
        'subMenuContabilidadeIntegrada
        '
        Me.subMenuContabilidadeIntegrada.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemContabilidadeLUCRO})
        Me.subMenuContabilidadeIntegrada.Image = CType(resources.GetObject("subMenuContabilidadeIntegrada.Image"), System.Drawing.Image)
        Me.subMenuContabilidadeIntegrada.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuContabilidadeIntegrada.Name = "subMenuContabilidadeIntegrada"
        Me.subMenuContabilidadeIntegrada.Size = New System.Drawing.Size(292, 30)
        Me.subMenuContabilidadeIntegrada.Text = "Contabilidade Integrada"
        '
        'itemContabilidadeLUCRO
        '
        Me.itemContabilidadeLUCRO.Image = CType(resources.GetObject("itemContabilidadeLUCRO.Image"), System.Drawing.Image)
        Me.itemContabilidadeLUCRO.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemContabilidadeLUCRO.Name = "itemContabilidadeLUCRO"
        Me.itemContabilidadeLUCRO.Size = New System.Drawing.Size(243, 30)
        Me.itemContabilidadeLUCRO.Text = "Apuramento de lucro"
        '
        'itemSaft2
        '
        Me.itemSaft2.Image = CType(resources.GetObject("itemSaft2.Image"), System.Drawing.Image)
        Me.itemSaft2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemSaft2.Name = "itemSaft2"
        Me.itemSaft2.Size = New System.Drawing.Size(292, 30)
        Me.itemSaft2.Text = "Gestor de Ficheiro SAFT (AO)"
        '
        'AJUDAToolStripMenuItem
        '
        Me.AJUDAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuProgramador, Me.subMenuRegisto, Me.SobreOAplicativoToolStripMenuItem, Me.ManutençãoToolStripMenuItem})
        Me.AJUDAToolStripMenuItem.Image = CType(resources.GetObject("AJUDAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AJUDAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AJUDAToolStripMenuItem.Name = "AJUDAToolStripMenuItem"
        Me.AJUDAToolStripMenuItem.Size = New System.Drawing.Size(88, 28)
        Me.AJUDAToolStripMenuItem.Text = "Ajuda"
        '
        'subMenuProgramador
        '
        Me.subMenuProgramador.Image = CType(resources.GetObject("subMenuProgramador.Image"), System.Drawing.Image)
        Me.subMenuProgramador.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuProgramador.Name = "subMenuProgramador"
        Me.subMenuProgramador.Size = New System.Drawing.Size(244, 30)
        Me.subMenuProgramador.Text = "Sobre o programador"
        '
        'subMenuRegisto
        '
        Me.subMenuRegisto.Image = CType(resources.GetObject("subMenuRegisto.Image"), System.Drawing.Image)
        Me.subMenuRegisto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuRegisto.Name = "subMenuRegisto"
        Me.subMenuRegisto.Size = New System.Drawing.Size(244, 30)
        Me.subMenuRegisto.Text = "Registo do produto"
        '
        'SobreOAplicativoToolStripMenuItem
        '
        Me.SobreOAplicativoToolStripMenuItem.Image = CType(resources.GetObject("SobreOAplicativoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SobreOAplicativoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SobreOAplicativoToolStripMenuItem.Name = "SobreOAplicativoToolStripMenuItem"
        Me.SobreOAplicativoToolStripMenuItem.Size = New System.Drawing.Size(244, 30)
        Me.SobreOAplicativoToolStripMenuItem.Text = "Sobre o aplicativo"
        '
        'ManutençãoToolStripMenuItem
        '
        Me.ManutençãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManutençãoDaAplicaçãoToolStripMenuItem})
        Me.ManutençãoToolStripMenuItem.Name = "ManutençãoToolStripMenuItem"
        Me.ManutençãoToolStripMenuItem.Size = New System.Drawing.Size(244, 30)
        Me.ManutençãoToolStripMenuItem.Text = "Manutenção"
        '
        'ManutençãoDaAplicaçãoToolStripMenuItem
        '
        Me.ManutençãoDaAplicaçãoToolStripMenuItem.Name = "ManutençãoDaAplicaçãoToolStripMenuItem"
        Me.ManutençãoDaAplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(279, 24)
        Me.ManutençãoDaAplicaçãoToolStripMenuItem.Text = "Manutenção da aplicação"
        '
        'legendaInfoTurno
        '
        Me.legendaInfoTurno.Name = "legendaInfoTurno"
        Me.legendaInfoTurno.Size = New System.Drawing.Size(97, 28)
        Me.legendaInfoTurno.Text = "Meu Turno"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.legendaRegisto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(958, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(197, 37)
        Me.Panel4.TabIndex = 1
        '
        'legendaRegisto
        '
        Me.legendaRegisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaRegisto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaRegisto.Location = New System.Drawing.Point(0, 0)
        Me.legendaRegisto.Name = "legendaRegisto"
        Me.legendaRegisto.Size = New System.Drawing.Size(197, 37)
        Me.legendaRegisto.TabIndex = 1
        Me.legendaRegisto.Text = "Registo"
        Me.legendaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel12, Me.rodapeNossaCaixaExiste, Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataDeHoje, Me.ToolStripStatusLabel10, Me.rodapeEstadoDaCaixaIngles, Me.ToolStripStatusLabel4, Me.rodapeEstadoDaCaixa, Me.ToolStripStatusLabel3, Me.rodapeDataUltimoDocumento, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel11, Me.rodapeMinhaCaixaExiste, Me.ToolStripStatusLabel6, Me.rodapeIdMinhaCaixa, Me.ToolStripStatusLabel9, Me.rodapeDataMinhaCaixa, Me.ToolStripStatusLabel8, Me.rodpeEstadoMinhaCaixa})
        Me.rodape4.Location = New System.Drawing.Point(0, 709)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(1155, 22)
        Me.rodape4.TabIndex = 41
        Me.rodape4.Text = "StatusStrip1"
        Me.rodape4.Visible = False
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
        'frmMenuSoTesouraria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1155, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape4)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMenuSoTesouraria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Módulo TESOURARIA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentro.ResumeLayout(False)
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
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentro As System.Windows.Forms.Panel
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents contentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents menuCompleto As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuServicos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuTesouraria As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoVoltar1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoVoltarSeparador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoMudarDeUsuario2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReiniciar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemRelatorioDePS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemContasAReceber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemContasAPagar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AJUDAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuProgramador As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRegisto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreOAplicativoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents legendaRegisto As System.Windows.Forms.Label
    Friend WithEvents botaoParametros As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents subMenuPagamentos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itenPgmtoRecebido As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemPgmtoEfectuado As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subItemContas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subItemContasaReceber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subItemContasaPagar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuTerceiros As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents itemCliente1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemFornecedor1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoDefinicoes As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents itemDefinicoesGerais As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemDefinicoesDeVendas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSeguranca1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents itemUitilizadores1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemReciclagem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemMudaSenha1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemBackUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuUtilitarios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuCalculadoraDeIVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuContabilidadeIntegrada As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemContabilidadeLUCRO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemSaft2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemDiario As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemMensal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNossaCaixaExiste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataDeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoDaCaixaIngles As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoDaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataUltimoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMinhaCaixaExiste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdMinhaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataMinhaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodpeEstadoMinhaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents menuCaixa As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents opcaoAbrirCaixa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoFecharCaixa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemReabrirCaixa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoDividasaFornecedores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemEmailLocal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoOrcamento As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OrçamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subItemOrcamentoMensal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MudarDeSenhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PainelDeControloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoENtradaSaidaManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoDaAplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestãoDosMódulosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FecharCaixaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NOTASDECOBRANÇAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AbrirTurnoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents legendaInfoTurno As ToolStripMenuItem
    Friend WithEvents GerirClassesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GerirRubricasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents botaoQuantoRecebi As ToolStripMenuItem
End Class
