<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPainelDeControloM1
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Parámetros")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1 - DADOS GERAIS", New System.Windows.Forms.TreeNode() {TreeNode1})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("REC. HUMANDOS")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Definições")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("TESOURARIA", New System.Windows.Forms.TreeNode() {TreeNode5})
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Definições")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Relatórios")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Produtos")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1 - VENDAS", New System.Windows.Forms.TreeNode() {TreeNode7, TreeNode8, TreeNode9})
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SERVIÇOS")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("CONTABILIDADE")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Estado")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Clientes")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Cornecedores")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("TERCEIROS", New System.Windows.Forms.TreeNode() {TreeNode13, TreeNode14, TreeNode15})
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Utilizadores")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reciclagem")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SEGURANÇA", New System.Windows.Forms.TreeNode() {TreeNode17, TreeNode18})
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("DIVERSOS")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPainelDeControloM1))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.legendaTituloMenu = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.MenuArvore = New System.Windows.Forms.TreeView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoVoltar = New System.Windows.Forms.ToolStripMenuItem()
        Me.EntidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FornecedoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTabelas = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemFormasdePagamento = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemSeriesdeDocumentos = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemTabelaImpostos = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemTipoDocumentos = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemBancos = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemAnosFiscais = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemMoedas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MotivosDeIsençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuUtilitarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuCalculadoraDeIVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuContabilidadeIntegrada = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemContabilidadeLUCRO = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemSaft2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarRlatóriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorEMAILToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemConfigurarEmail2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoDoAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentro.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.contentorEsquerda.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1121, 741)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1121, 704)
        Me.Panel3.TabIndex = 1
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1121, 704)
        Me.contentorGeral.TabIndex = 1
        '
        'contentorCentro
        '
        Me.contentorCentro.BackColor = System.Drawing.Color.Transparent
        Me.contentorCentro.Controls.Add(Me.contentorSala)
        Me.contentorCentro.Controls.Add(Me.Panel5)
        Me.contentorCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentro.Location = New System.Drawing.Point(246, 0)
        Me.contentorCentro.Name = "contentorCentro"
        Me.contentorCentro.Size = New System.Drawing.Size(875, 704)
        Me.contentorCentro.TabIndex = 2
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.Color.Transparent
        Me.contentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 24)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(875, 680)
        Me.contentorSala.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gray
        Me.Panel5.Controls.Add(Me.legendaTituloMenu)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(875, 24)
        Me.Panel5.TabIndex = 1
        '
        'legendaTituloMenu
        '
        Me.legendaTituloMenu.BackColor = System.Drawing.Color.Transparent
        Me.legendaTituloMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaTituloMenu.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTituloMenu.ForeColor = System.Drawing.Color.White
        Me.legendaTituloMenu.Location = New System.Drawing.Point(0, 0)
        Me.legendaTituloMenu.Name = "legendaTituloMenu"
        Me.legendaTituloMenu.Size = New System.Drawing.Size(875, 24)
        Me.legendaTituloMenu.TabIndex = 0
        Me.legendaTituloMenu.Text = "TÍTULO DO MENU"
        Me.legendaTituloMenu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorEsquerda
        '
        Me.contentorEsquerda.BackColor = System.Drawing.Color.White
        Me.contentorEsquerda.Controls.Add(Me.Panel8)
        Me.contentorEsquerda.Controls.Add(Me.Panel7)
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(246, 704)
        Me.contentorEsquerda.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.MenuArvore)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(246, 654)
        Me.Panel8.TabIndex = 1
        '
        'MenuArvore
        '
        Me.MenuArvore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuArvore.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuArvore.Location = New System.Drawing.Point(0, 0)
        Me.MenuArvore.Name = "MenuArvore"
        TreeNode1.Name = "botaoParametrosEmpresa"
        TreeNode1.Text = "Parámetros"
        TreeNode3.Name = "Node0"
        TreeNode3.Text = "1 - DADOS GERAIS"
        TreeNode4.Name = "botaoDefinicoesDeRecursosHumanos"
        TreeNode4.Text = "REC. HUMANDOS"
        TreeNode5.Name = "botaoDefinicoesDeTesouraria"
        TreeNode5.Text = "Definições"
        TreeNode6.Name = "Node2"
        TreeNode6.Text = "TESOURARIA"
        TreeNode7.Name = "botaoDefinicoesDeVendas"
        TreeNode7.Text = "Definições"
        TreeNode8.Name = "botaoRelatorioDeVendas"
        TreeNode8.Text = "Relatórios"
        TreeNode9.Name = "botaoMenuProdutos"
        TreeNode9.Text = "Produtos"
        TreeNode10.Name = "Node3"
        TreeNode10.Text = "1 - VENDAS"
        TreeNode11.Name = "Node4"
        TreeNode11.Text = "SERVIÇOS"
        TreeNode12.Name = "Node5"
        TreeNode12.Text = "CONTABILIDADE"
        TreeNode13.Name = "Node8"
        TreeNode13.Text = "Estado"
        TreeNode14.Name = "botaoMenuClientes"
        TreeNode14.Text = "Clientes"
        TreeNode15.Name = "botaoMenuFornecedores"
        TreeNode15.Text = "Cornecedores"
        TreeNode16.Name = "Node6"
        TreeNode16.Text = "TERCEIROS"
        TreeNode17.Name = "botaoMenuUsuarios"
        TreeNode17.Text = "Utilizadores"
        TreeNode18.Name = "botaoReciclagem"
        TreeNode18.Text = "Reciclagem"
        TreeNode19.Name = "Node7"
        TreeNode19.Text = "SEGURANÇA"
        TreeNode20.Name = "Node19"
        TreeNode20.Text = "DIVERSOS"
        Me.MenuArvore.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode4, TreeNode6, TreeNode10, TreeNode11, TreeNode12, TreeNode16, TreeNode19, TreeNode20})
        Me.MenuArvore.Size = New System.Drawing.Size(246, 654)
        Me.MenuArvore.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 654)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(246, 50)
        Me.Panel7.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1121, 37)
        Me.Panel2.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.MenuStrip1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(840, 37)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.EntidadesToolStripMenuItem, Me.menuTabelas, Me.menuUtilitarios, Me.AjudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(840, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoSair, Me.botaoVoltar})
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
        Me.botaoSair.Size = New System.Drawing.Size(214, 30)
        Me.botaoSair.Text = "Sair do Aplicativo"
        '
        'botaoVoltar
        '
        Me.botaoVoltar.Image = CType(resources.GetObject("botaoVoltar.Image"), System.Drawing.Image)
        Me.botaoVoltar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltar.Name = "botaoVoltar"
        Me.botaoVoltar.Size = New System.Drawing.Size(214, 30)
        Me.botaoVoltar.Text = "Voltar"
        '
        'EntidadesToolStripMenuItem
        '
        Me.EntidadesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientesToolStripMenuItem, Me.FornecedoresToolStripMenuItem})
        Me.EntidadesToolStripMenuItem.Name = "EntidadesToolStripMenuItem"
        Me.EntidadesToolStripMenuItem.Size = New System.Drawing.Size(92, 28)
        Me.EntidadesToolStripMenuItem.Text = "Entidades"
        '
        'ClientesToolStripMenuItem
        '
        Me.ClientesToolStripMenuItem.Name = "ClientesToolStripMenuItem"
        Me.ClientesToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.ClientesToolStripMenuItem.Text = "Clientes"
        '
        'FornecedoresToolStripMenuItem
        '
        Me.FornecedoresToolStripMenuItem.Name = "FornecedoresToolStripMenuItem"
        Me.FornecedoresToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.FornecedoresToolStripMenuItem.Text = "Fornecedores"
        '
        'menuTabelas
        '
        Me.menuTabelas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemFormasdePagamento, Me.itemSeriesdeDocumentos, Me.itemTabelaImpostos, Me.itemTipoDocumentos, Me.itemBancos, Me.itemAnosFiscais, Me.itemMoedas, Me.MotivosDeIsençãoToolStripMenuItem})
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
        'itemTabelaImpostos
        '
        Me.itemTabelaImpostos.Image = CType(resources.GetObject("itemTabelaImpostos.Image"), System.Drawing.Image)
        Me.itemTabelaImpostos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemTabelaImpostos.Name = "itemTabelaImpostos"
        Me.itemTabelaImpostos.Size = New System.Drawing.Size(252, 30)
        Me.itemTabelaImpostos.Text = "Impostos"
        '
        'itemTipoDocumentos
        '
        Me.itemTipoDocumentos.Image = CType(resources.GetObject("itemTipoDocumentos.Image"), System.Drawing.Image)
        Me.itemTipoDocumentos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemTipoDocumentos.Name = "itemTipoDocumentos"
        Me.itemTipoDocumentos.Size = New System.Drawing.Size(252, 30)
        Me.itemTipoDocumentos.Text = "Tipos de documentos"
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
        'MotivosDeIsençãoToolStripMenuItem
        '
        Me.MotivosDeIsençãoToolStripMenuItem.Name = "MotivosDeIsençãoToolStripMenuItem"
        Me.MotivosDeIsençãoToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.MotivosDeIsençãoToolStripMenuItem.Text = "Motivos de isenção"
        '
        'menuUtilitarios
        '
        Me.menuUtilitarios.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuCalculadoraDeIVA, Me.subMenuContabilidadeIntegrada, Me.itemSaft2, Me.EnviarRlatóriosToolStripMenuItem, Me.ImportaçãoToolStripMenuItem})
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
        'EnviarRlatóriosToolStripMenuItem
        '
        Me.EnviarRlatóriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PorEMAILToolStripMenuItem, Me.itemConfigurarEmail2})
        Me.EnviarRlatóriosToolStripMenuItem.Image = CType(resources.GetObject("EnviarRlatóriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnviarRlatóriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EnviarRlatóriosToolStripMenuItem.Name = "EnviarRlatóriosToolStripMenuItem"
        Me.EnviarRlatóriosToolStripMenuItem.Size = New System.Drawing.Size(292, 30)
        Me.EnviarRlatóriosToolStripMenuItem.Text = "Enviar Rlatórios"
        '
        'PorEMAILToolStripMenuItem
        '
        Me.PorEMAILToolStripMenuItem.Image = CType(resources.GetObject("PorEMAILToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PorEMAILToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PorEMAILToolStripMenuItem.Name = "PorEMAILToolStripMenuItem"
        Me.PorEMAILToolStripMenuItem.Size = New System.Drawing.Size(251, 30)
        Me.PorEMAILToolStripMenuItem.Text = "Por EMAIL"
        '
        'itemConfigurarEmail2
        '
        Me.itemConfigurarEmail2.Name = "itemConfigurarEmail2"
        Me.itemConfigurarEmail2.Size = New System.Drawing.Size(251, 30)
        Me.itemConfigurarEmail2.Text = "Configurar email Local"
        '
        'ImportaçãoToolStripMenuItem
        '
        Me.ImportaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProdutosToolStripMenuItem1})
        Me.ImportaçãoToolStripMenuItem.Image = CType(resources.GetObject("ImportaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImportaçãoToolStripMenuItem.Name = "ImportaçãoToolStripMenuItem"
        Me.ImportaçãoToolStripMenuItem.Size = New System.Drawing.Size(292, 30)
        Me.ImportaçãoToolStripMenuItem.Text = "Importação"
        '
        'ProdutosToolStripMenuItem1
        '
        Me.ProdutosToolStripMenuItem1.Image = CType(resources.GetObject("ProdutosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ProdutosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosToolStripMenuItem1.Name = "ProdutosToolStripMenuItem1"
        Me.ProdutosToolStripMenuItem1.Size = New System.Drawing.Size(150, 30)
        Me.ProdutosToolStripMenuItem1.Text = "Produtos"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(840, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(281, 37)
        Me.Panel4.TabIndex = 1
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManutençãoDoAplicativoToolStripMenuItem})
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.Size = New System.Drawing.Size(64, 28)
        Me.AjudaToolStripMenuItem.Text = "Ajuda"
        '
        'ManutençãoDoAplicativoToolStripMenuItem
        '
        Me.ManutençãoDoAplicativoToolStripMenuItem.Name = "ManutençãoDoAplicativoToolStripMenuItem"
        Me.ManutençãoDoAplicativoToolStripMenuItem.Size = New System.Drawing.Size(277, 24)
        Me.ManutençãoDoAplicativoToolStripMenuItem.Text = "Manutenção do aplicativo"
        '
        'FrmPainelDeControloM1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1121, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPainelDeControloM1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PAINEL DE CONTROLO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentro.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.contentorEsquerda.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentro As System.Windows.Forms.Panel
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents contentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents botaoVoltar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaTituloMenu As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents MenuArvore As System.Windows.Forms.TreeView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents EntidadesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FornecedoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuTabelas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemFormasdePagamento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemSeriesdeDocumentos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemTabelaImpostos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemTipoDocumentos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemBancos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemAnosFiscais As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemMoedas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MotivosDeIsençãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuUtilitarios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuCalculadoraDeIVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuContabilidadeIntegrada As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemContabilidadeLUCRO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemSaft2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnviarRlatóriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorEMAILToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemConfigurarEmail2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProdutosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoDoAplicativoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
