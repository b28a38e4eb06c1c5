<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSoProgramador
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSoProgramador))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.divisorGeral = New System.Windows.Forms.ToolStripSeparator()
        Me.menuGeral = New System.Windows.Forms.ToolStripButton()
        Me.divisorRecursosHumanos = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.botaoFormasDePagamento = New System.Windows.Forms.ToolStripMenuItem()
        Me.EfectuarRessetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuUpDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerirModelosDeFacturasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.itemRegistoDeModulos = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorrigirDatasDosRecibosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcessarPainelDeControloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CópiaDeSegurançaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CriarTabelaDeIPUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoActualizações = New System.Windows.Forms.ToolStripDropDownButton()
        Me.InstruçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GERIRUTILIZADORESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuVendaSimplificadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSóLavandariaRápidoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MedeloDeMenuSóToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendaMascaradaDeServiçoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCópiaDeSegurançaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExecutarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstruçõesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpDateTodosItensLoteadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestaurarRegimeDoIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExecutarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstruçõesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdtosServiçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirTodosServiçosDoSistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UilizadoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActualizarDireitosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstruçõesToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton5 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton6 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton7 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerirPrivínciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerirMunicípiosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerirPaísesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelEsquerdaRodape = New System.Windows.Forms.Panel()
        Me.botaoSalvar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.legendTituloDaOpcao = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.botaoVoltar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton8 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Panel1.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.contentorGeral.SuspendLayout
        Me.contentorCentro.SuspendLayout
        Me.contentorEsquerda.SuspendLayout
        Me.menuCompleto.SuspendLayout
        Me.panelEsquerdaRodape.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.Panel6.SuspendLayout
        Me.Panel4.SuspendLayout
        Me.ToolStrip1.SuspendLayout
        Me.SuspendLayout
        'Panel1
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1054, 552)
        Me.Panel1.TabIndex = 0
        'Panel3
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1054, 526)
        Me.Panel3.TabIndex = 1
        'contentorGeral
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1054, 526)
        Me.contentorGeral.TabIndex = 1
        'contentorCentro
        Me.contentorCentro.BackColor = System.Drawing.Color.Transparent
        Me.contentorCentro.Controls.Add(Me.contentorSala)
        Me.contentorCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentro.Location = New System.Drawing.Point(221, 0)
        Me.contentorCentro.Name = "contentorCentro"
        Me.contentorCentro.Size = New System.Drawing.Size(833, 526)
        Me.contentorCentro.TabIndex = 2
        'contentorSala
        Me.contentorSala.BackColor = System.Drawing.Color.Transparent
        Me.contentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 0)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(833, 526)
        Me.contentorSala.TabIndex = 2
        'contentorEsquerda
        Me.contentorEsquerda.BackColor = System.Drawing.Color.White
        Me.contentorEsquerda.Controls.Add(Me.menuCompleto)
        Me.contentorEsquerda.Controls.Add(Me.panelEsquerdaRodape)
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(221, 526)
        Me.contentorEsquerda.TabIndex = 1
        'menuCompleto
        Me.menuCompleto.Dock = System.Windows.Forms.DockStyle.Left
        Me.menuCompleto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.menuCompleto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.divisorGeral, Me.menuGeral, Me.divisorRecursosHumanos, Me.ToolStripDropDownButton1, Me.ToolStripButton1, Me.ToolStripDropDownButton2, Me.botaoActualizações, Me.ToolStripDropDownButton3, Me.ToolStripDropDownButton4, Me.ToolStripDropDownButton5, Me.ToolStripDropDownButton6, Me.ToolStripDropDownButton7, Me.ToolStripDropDownButton8})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(184, 476)
        Me.menuCompleto.TabIndex = 3
        Me.menuCompleto.Text = "ToolStrip1"
        'divisorGeral
        Me.divisorGeral.Name = "divisorGeral"
        Me.divisorGeral.Size = New System.Drawing.Size(181, 6)
        'menuGeral
        Me.menuGeral.Image = CType(resources.GetObject("menuGeral.Image"),System.Drawing.Image)
        Me.menuGeral.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.menuGeral.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuGeral.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuGeral.Name = "menuGeral"
        Me.menuGeral.Size = New System.Drawing.Size(181, 36)
        Me.menuGeral.Text = "Geral"
        'divisorRecursosHumanos
        Me.divisorRecursosHumanos.Name = "divisorRecursosHumanos"
        Me.divisorRecursosHumanos.Size = New System.Drawing.Size(181, 6)
        'ToolStripDropDownButton1
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoFormasDePagamento, Me.EfectuarRessetToolStripMenuItem, Me.subMenuUpDate, Me.GerirModelosDeFacturasToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(181, 36)
        Me.ToolStripDropDownButton1.Text = "Mais Opções"
        'botaoFormasDePagamento
        Me.botaoFormasDePagamento.Image = CType(resources.GetObject("botaoFormasDePagamento.Image"),System.Drawing.Image)
        Me.botaoFormasDePagamento.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoFormasDePagamento.Name = "botaoFormasDePagamento"
        Me.botaoFormasDePagamento.Size = New System.Drawing.Size(280, 30)
        Me.botaoFormasDePagamento.Text = "Editar dados da Empresa"
        'EfectuarRessetToolStripMenuItem
        Me.EfectuarRessetToolStripMenuItem.Name = "EfectuarRessetToolStripMenuItem"
        Me.EfectuarRessetToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.EfectuarRessetToolStripMenuItem.Text = "Efectuar Resset"
        'subMenuUpDate
        Me.subMenuUpDate.Name = "subMenuUpDate"
        Me.subMenuUpDate.Size = New System.Drawing.Size(280, 30)
        Me.subMenuUpDate.Text = "JALNEVAN UP-DATE"
        'GerirModelosDeFacturasToolStripMenuItem
        Me.GerirModelosDeFacturasToolStripMenuItem.Name = "GerirModelosDeFacturasToolStripMenuItem"
        Me.GerirModelosDeFacturasToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.GerirModelosDeFacturasToolStripMenuItem.Text = "Gerir Modelos de Facturas"
        'ToolStripButton1
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"),System.Drawing.Image)
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(181, 36)
        Me.ToolStripButton1.Text = "Local"
        'ToolStripDropDownButton2
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemRegistoDeModulos, Me.CorrigirDatasDosRecibosToolStripMenuItem, Me.AcessarPainelDeControloToolStripMenuItem, Me.CópiaDeSegurançaToolStripMenuItem, Me.CriarTabelaDeIPUToolStripMenuItem, Me.ToolStripMenuItem7})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(181, 36)
        Me.ToolStripDropDownButton2.Text = "Avançado"
        'itemRegistoDeModulos
        Me.itemRegistoDeModulos.Image = CType(resources.GetObject("itemRegistoDeModulos.Image"),System.Drawing.Image)
        Me.itemRegistoDeModulos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemRegistoDeModulos.Name = "itemRegistoDeModulos"
        Me.itemRegistoDeModulos.Size = New System.Drawing.Size(283, 30)
        Me.itemRegistoDeModulos.Text = "Registo de módulos"
        'CorrigirDatasDosRecibosToolStripMenuItem
        Me.CorrigirDatasDosRecibosToolStripMenuItem.Name = "CorrigirDatasDosRecibosToolStripMenuItem"
        Me.CorrigirDatasDosRecibosToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.CorrigirDatasDosRecibosToolStripMenuItem.Text = "Corrigir datas dos Recibos"
        'AcessarPainelDeControloToolStripMenuItem
        Me.AcessarPainelDeControloToolStripMenuItem.Name = "AcessarPainelDeControloToolStripMenuItem"
        Me.AcessarPainelDeControloToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.AcessarPainelDeControloToolStripMenuItem.Text = "Acessar painel de controlo"
        'CópiaDeSegurançaToolStripMenuItem
        Me.CópiaDeSegurançaToolStripMenuItem.Name = "CópiaDeSegurançaToolStripMenuItem"
        Me.CópiaDeSegurançaToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.CópiaDeSegurançaToolStripMenuItem.Text = "Cópia de Segurança"
        'CriarTabelaDeIPUToolStripMenuItem
        Me.CriarTabelaDeIPUToolStripMenuItem.Name = "CriarTabelaDeIPUToolStripMenuItem"
        Me.CriarTabelaDeIPUToolStripMenuItem.Size = New System.Drawing.Size(283, 30)
        Me.CriarTabelaDeIPUToolStripMenuItem.Text = "Criar Tabela de IPU"
        'botaoActualizações
        Me.botaoActualizações.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstruçõesToolStripMenuItem, Me.GERIRUTILIZADORESToolStripMenuItem})
        Me.botaoActualizações.Image = CType(resources.GetObject("botaoActualizações.Image"),System.Drawing.Image)
        Me.botaoActualizações.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoActualizações.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoActualizações.Name = "botaoActualizações"
        Me.botaoActualizações.Size = New System.Drawing.Size(181, 28)
        Me.botaoActualizações.Text = "Utilizadores"
        'InstruçõesToolStripMenuItem
        Me.InstruçõesToolStripMenuItem.Image = CType(resources.GetObject("InstruçõesToolStripMenuItem.Image"),System.Drawing.Image)
        Me.InstruçõesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.InstruçõesToolStripMenuItem.Name = "InstruçõesToolStripMenuItem"
        Me.InstruçõesToolStripMenuItem.Size = New System.Drawing.Size(208, 30)
        Me.InstruçõesToolStripMenuItem.Text = "Instruções"
        'GERIRUTILIZADORESToolStripMenuItem
        Me.GERIRUTILIZADORESToolStripMenuItem.Image = CType(resources.GetObject("GERIRUTILIZADORESToolStripMenuItem.Image"),System.Drawing.Image)
        Me.GERIRUTILIZADORESToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GERIRUTILIZADORESToolStripMenuItem.Name = "GERIRUTILIZADORESToolStripMenuItem"
        Me.GERIRUTILIZADORESToolStripMenuItem.Size = New System.Drawing.Size(208, 30)
        Me.GERIRUTILIZADORESToolStripMenuItem.Text = "Gerir Utilizadores"
        'ToolStripDropDownButton3
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.MenuVendaSimplificadaToolStripMenuItem, Me.MenuSóLavandariaRápidoToolStripMenuItem, Me.MedeloDeMenuSóToolStripMenuItem, Me.VendaMascaradaDeServiçoToolStripMenuItem, Me.MenuCópiaDeSegurançaToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(181, 36)
        Me.ToolStripDropDownButton3.Text = "Menu Integrado3"
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"),System.Drawing.Image)
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(309, 30)
        Me.ToolStripMenuItem2.Text = "Menu Só Mecânica"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(309, 30)
        Me.ToolStripMenuItem3.Text = "Menu Só Lavandaria"
        'MenuVendaSimplificadaToolStripMenuItem
        Me.MenuVendaSimplificadaToolStripMenuItem.Name = "MenuVendaSimplificadaToolStripMenuItem"
        Me.MenuVendaSimplificadaToolStripMenuItem.Size = New System.Drawing.Size(309, 30)
        Me.MenuVendaSimplificadaToolStripMenuItem.Text = "Menu Venda Simplificada"
        'MenuSóLavandariaRápidoToolStripMenuItem
        Me.MenuSóLavandariaRápidoToolStripMenuItem.Name = "MenuSóLavandariaRápidoToolStripMenuItem"
        Me.MenuSóLavandariaRápidoToolStripMenuItem.Size = New System.Drawing.Size(309, 30)
        Me.MenuSóLavandariaRápidoToolStripMenuItem.Text = "Menu Só Lavandaria Rápido"
        'MedeloDeMenuSóToolStripMenuItem
        Me.MedeloDeMenuSóToolStripMenuItem.Name = "MedeloDeMenuSóToolStripMenuItem"
        Me.MedeloDeMenuSóToolStripMenuItem.Size = New System.Drawing.Size(309, 30)
        Me.MedeloDeMenuSóToolStripMenuItem.Text = "Medelo de Menu Só"
        'VendaMascaradaDeServiçoToolStripMenuItem
        Me.VendaMascaradaDeServiçoToolStripMenuItem.Name = "VendaMascaradaDeServiçoToolStripMenuItem"
        Me.VendaMascaradaDeServiçoToolStripMenuItem.Size = New System.Drawing.Size(309, 30)
        Me.VendaMascaradaDeServiçoToolStripMenuItem.Text = "Venda Mascarada de Serviço"
        'MenuCópiaDeSegurançaToolStripMenuItem
        Me.MenuCópiaDeSegurançaToolStripMenuItem.Name = "MenuCópiaDeSegurançaToolStripMenuItem"
        Me.MenuCópiaDeSegurançaToolStripMenuItem.Size = New System.Drawing.Size(309, 30)
        Me.MenuCópiaDeSegurançaToolStripMenuItem.Text = "Menu Cópia de Segurança"
        'ToolStripDropDownButton4
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.UpDateTodosItensLoteadosToolStripMenuItem, Me.RestaurarRegimeDoIVAToolStripMenuItem, Me.ProdtosServiçosToolStripMenuItem, Me.UilizadoresToolStripMenuItem})
        Me.ToolStripDropDownButton4.Image = CType(resources.GetObject("ToolStripDropDownButton4.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Size = New System.Drawing.Size(181, 36)
        Me.ToolStripDropDownButton4.Text = "Correcções"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExecutarToolStripMenuItem, Me.InstruçõesToolStripMenuItem1})
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"),System.Drawing.Image)
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(303, 30)
        Me.ToolStripMenuItem4.Text = "Up Date Todos CMV"
        'ExecutarToolStripMenuItem
        Me.ExecutarToolStripMenuItem.Name = "ExecutarToolStripMenuItem"
        Me.ExecutarToolStripMenuItem.Size = New System.Drawing.Size(153, 24)
        Me.ExecutarToolStripMenuItem.Text = "Executar"
        'InstruçõesToolStripMenuItem1
        Me.InstruçõesToolStripMenuItem1.Name = "InstruçõesToolStripMenuItem1"
        Me.InstruçõesToolStripMenuItem1.Size = New System.Drawing.Size(153, 24)
        Me.InstruçõesToolStripMenuItem1.Text = "Instruções"
        'UpDateTodosItensLoteadosToolStripMenuItem
        Me.UpDateTodosItensLoteadosToolStripMenuItem.Name = "UpDateTodosItensLoteadosToolStripMenuItem"
        Me.UpDateTodosItensLoteadosToolStripMenuItem.Size = New System.Drawing.Size(303, 30)
        Me.UpDateTodosItensLoteadosToolStripMenuItem.Text = "Up Date todos Itens Loteados"
        'RestaurarRegimeDoIVAToolStripMenuItem
        Me.RestaurarRegimeDoIVAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExecutarToolStripMenuItem1, Me.InstruçõesToolStripMenuItem2})
        Me.RestaurarRegimeDoIVAToolStripMenuItem.Name = "RestaurarRegimeDoIVAToolStripMenuItem"
        Me.RestaurarRegimeDoIVAToolStripMenuItem.Size = New System.Drawing.Size(303, 30)
        Me.RestaurarRegimeDoIVAToolStripMenuItem.Text = "Restaurar Regime do IVA"
        'ExecutarToolStripMenuItem1
        Me.ExecutarToolStripMenuItem1.Name = "ExecutarToolStripMenuItem1"
        Me.ExecutarToolStripMenuItem1.Size = New System.Drawing.Size(153, 24)
        Me.ExecutarToolStripMenuItem1.Text = "Executar"
        'InstruçõesToolStripMenuItem2
        Me.InstruçõesToolStripMenuItem2.Name = "InstruçõesToolStripMenuItem2"
        Me.InstruçõesToolStripMenuItem2.Size = New System.Drawing.Size(153, 24)
        Me.InstruçõesToolStripMenuItem2.Text = "Instruções"
        'ProdtosServiçosToolStripMenuItem
        Me.ProdtosServiçosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem, Me.ExcluirTodosServiçosDoSistemaToolStripMenuItem, Me.ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem})
        Me.ProdtosServiçosToolStripMenuItem.Name = "ProdtosServiçosToolStripMenuItem"
        Me.ProdtosServiçosToolStripMenuItem.Size = New System.Drawing.Size(303, 30)
        Me.ProdtosServiçosToolStripMenuItem.Text = "Prodtos/Serviços"
        'ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem
        Me.ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem.Name = "ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem"
        Me.ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem.Size = New System.Drawing.Size(467, 24)
        Me.ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem.Text = "Excluir todos Produtos do Sistema"
        'ExcluirTodosServiçosDoSistemaToolStripMenuItem
        Me.ExcluirTodosServiçosDoSistemaToolStripMenuItem.Name = "ExcluirTodosServiçosDoSistemaToolStripMenuItem"
        Me.ExcluirTodosServiçosDoSistemaToolStripMenuItem.Size = New System.Drawing.Size(467, 24)
        Me.ExcluirTodosServiçosDoSistemaToolStripMenuItem.Text = "Excluir todos Serviços do sistema"
        'ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem
        Me.ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem.Name = "ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem"
        Me.ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem.Size = New System.Drawing.Size(467, 24)
        Me.ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem.Text = "Excluir definitivamente todos serviços da Reciclagem"
        'UilizadoresToolStripMenuItem
        Me.UilizadoresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActualizarDireitosToolStripMenuItem, Me.InstruçõesToolStripMenuItem3})
        Me.UilizadoresToolStripMenuItem.Name = "UilizadoresToolStripMenuItem"
        Me.UilizadoresToolStripMenuItem.Size = New System.Drawing.Size(303, 30)
        Me.UilizadoresToolStripMenuItem.Text = "Uilizadores"
        'ActualizarDireitosToolStripMenuItem
        Me.ActualizarDireitosToolStripMenuItem.Name = "ActualizarDireitosToolStripMenuItem"
        Me.ActualizarDireitosToolStripMenuItem.Size = New System.Drawing.Size(207, 24)
        Me.ActualizarDireitosToolStripMenuItem.Text = "Actualizar Direitos"
        'InstruçõesToolStripMenuItem3
        Me.InstruçõesToolStripMenuItem3.Name = "InstruçõesToolStripMenuItem3"
        Me.InstruçõesToolStripMenuItem3.Size = New System.Drawing.Size(207, 24)
        Me.InstruçõesToolStripMenuItem3.Text = "Instruções"
        'ToolStripDropDownButton5
        Me.ToolStripDropDownButton5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10})
        Me.ToolStripDropDownButton5.Image = CType(resources.GetObject("ToolStripDropDownButton5.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton5.Name = "ToolStripDropDownButton5"
        Me.ToolStripDropDownButton5.Size = New System.Drawing.Size(181, 36)
        Me.ToolStripDropDownButton5.Text = "RH-Correcções"
        'ToolStripMenuItem10
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(226, 24)
        Me.ToolStripMenuItem10.Text = "Descrição das faltas"
        'ToolStripDropDownButton6
        Me.ToolStripDropDownButton6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ToolStripDropDownButton6.Image = CType(resources.GetObject("ToolStripDropDownButton6.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton6.Name = "ToolStripDropDownButton6"
        Me.ToolStripDropDownButton6.Size = New System.Drawing.Size(181, 36)
        Me.ToolStripDropDownButton6.Text = "Ana Ribeiro"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(193, 24)
        Me.ToolStripMenuItem1.Text = "Configuração 1"
        'ToolStripDropDownButton7
        Me.ToolStripDropDownButton7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.GerirPrivínciasToolStripMenuItem, Me.GerirMunicípiosToolStripMenuItem, Me.GerirPaísesToolStripMenuItem})
        Me.ToolStripDropDownButton7.Image = CType(resources.GetObject("ToolStripDropDownButton7.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton7.Name = "ToolStripDropDownButton7"
        Me.ToolStripDropDownButton7.Size = New System.Drawing.Size(181, 36)
        Me.ToolStripDropDownButton7.Text = "Território"
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(317, 24)
        Me.ToolStripMenuItem5.Text = "Lista de Municípios por Província"
        'GerirPrivínciasToolStripMenuItem
        Me.GerirPrivínciasToolStripMenuItem.Name = "GerirPrivínciasToolStripMenuItem"
        Me.GerirPrivínciasToolStripMenuItem.Size = New System.Drawing.Size(317, 24)
        Me.GerirPrivínciasToolStripMenuItem.Text = "Gerir Privíncias"
        'GerirMunicípiosToolStripMenuItem
        Me.GerirMunicípiosToolStripMenuItem.Name = "GerirMunicípiosToolStripMenuItem"
        Me.GerirMunicípiosToolStripMenuItem.Size = New System.Drawing.Size(317, 24)
        Me.GerirMunicípiosToolStripMenuItem.Text = "Gerir Municípios"
        'GerirPaísesToolStripMenuItem
        Me.GerirPaísesToolStripMenuItem.Name = "GerirPaísesToolStripMenuItem"
        Me.GerirPaísesToolStripMenuItem.Size = New System.Drawing.Size(317, 24)
        Me.GerirPaísesToolStripMenuItem.Text = "Gerir Países"
        'panelEsquerdaRodape
        Me.panelEsquerdaRodape.BackColor = System.Drawing.Color.White
        Me.panelEsquerdaRodape.Controls.Add(Me.botaoSalvar)
        Me.panelEsquerdaRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelEsquerdaRodape.Location = New System.Drawing.Point(0, 476)
        Me.panelEsquerdaRodape.Name = "panelEsquerdaRodape"
        Me.panelEsquerdaRodape.Size = New System.Drawing.Size(221, 50)
        Me.panelEsquerdaRodape.TabIndex = 2
        'botaoSalvar
        Me.botaoSalvar.ActiveBorderThickness = 1
        Me.botaoSalvar.ActiveCornerRadius = 20
        Me.botaoSalvar.ActiveFillColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.botaoSalvar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSalvar.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.botaoSalvar.BackColor = System.Drawing.Color.White
        Me.botaoSalvar.BackgroundImage = CType(resources.GetObject("botaoSalvar.BackgroundImage"),System.Drawing.Image)
        Me.botaoSalvar.ButtonText = "Voltar"
        Me.botaoSalvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSalvar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.botaoSalvar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.IdleBorderThickness = 1
        Me.botaoSalvar.IdleCornerRadius = 20
        Me.botaoSalvar.IdleFillColor = System.Drawing.Color.White
        Me.botaoSalvar.IdleForecolor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.botaoSalvar.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.botaoSalvar.Location = New System.Drawing.Point(5, 5)
        Me.botaoSalvar.Margin = New System.Windows.Forms.Padding(5)
        Me.botaoSalvar.Name = "botaoSalvar"
        Me.botaoSalvar.Size = New System.Drawing.Size(125, 41)
        Me.botaoSalvar.TabIndex = 5
        Me.botaoSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1054, 26)
        Me.Panel2.TabIndex = 0
        'Panel6
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.legendTituloDaOpcao)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(933, 26)
        Me.Panel6.TabIndex = 2
        'legendTituloDaOpcao
        Me.legendTituloDaOpcao.BackColor = System.Drawing.Color.Transparent
        Me.legendTituloDaOpcao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendTituloDaOpcao.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.legendTituloDaOpcao.Location = New System.Drawing.Point(0, 0)
        Me.legendTituloDaOpcao.Name = "legendTituloDaOpcao"
        Me.legendTituloDaOpcao.Size = New System.Drawing.Size(933, 26)
        Me.legendTituloDaOpcao.TabIndex = 0
        Me.legendTituloDaOpcao.Text = "PAINEL DO PROGRAMADOR"
        Me.legendTituloDaOpcao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.ToolStrip1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(933, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(121, 26)
        Me.Panel4.TabIndex = 1
        'ToolStrip1
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoVoltar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip1.Size = New System.Drawing.Size(121, 31)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        'botaoVoltar
        Me.botaoVoltar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.botaoVoltar.Image = CType(resources.GetObject("botaoVoltar.Image"),System.Drawing.Image)
        Me.botaoVoltar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoVoltar.Name = "botaoVoltar"
        Me.botaoVoltar.Size = New System.Drawing.Size(28, 28)
        Me.botaoVoltar.Text = "ToolStripButton1"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        'ToolStripMenuItem7
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(283, 30)
        Me.ToolStripMenuItem7.Text = "2026 - Actualizar Vesão"
        'ToolStripDropDownButton8
        Me.ToolStripDropDownButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton8.Image = CType(resources.GetObject("ToolStripDropDownButton8.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton8.Name = "ToolStripDropDownButton8"
        Me.ToolStripDropDownButton8.Size = New System.Drawing.Size(181, 20)
        Me.ToolStripDropDownButton8.Text = "ToolStripDropDownButton8"
        'frmMenuSoProgramador
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 552)
        Me.ControlBox = false
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "frmMenuSoProgramador"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Menu do Programador"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(false)
        Me.Panel3.ResumeLayout(false)
        Me.contentorGeral.ResumeLayout(false)
        Me.contentorCentro.ResumeLayout(false)
        Me.contentorEsquerda.ResumeLayout(false)
        Me.contentorEsquerda.PerformLayout
        Me.menuCompleto.ResumeLayout(false)
        Me.menuCompleto.PerformLayout
        Me.panelEsquerdaRodape.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel6.ResumeLayout(false)
        Me.Panel4.ResumeLayout(false)
        Me.Panel4.PerformLayout
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentro As System.Windows.Forms.Panel
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
    Friend WithEvents contentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents legendTituloDaOpcao As System.Windows.Forms.Label
    Friend WithEvents panelEsquerdaRodape As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents menuCompleto As System.Windows.Forms.ToolStrip
    Friend WithEvents botaoSalvar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents botaoVoltar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents divisorGeral As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuGeral As System.Windows.Forms.ToolStripButton
    Friend WithEvents divisorRecursosHumanos As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents botaoFormasDePagamento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents EfectuarRessetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents itemRegistoDeModulos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoActualizações As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents InstruçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuVendaSimplificadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSóLavandariaRápidoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MedeloDeMenuSóToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendaMascaradaDeServiçoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCópiaDeSegurançaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExecutarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstruçõesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpDateTodosItensLoteadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestaurarRegimeDoIVAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExecutarToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstruçõesToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProdtosServiçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirTodosServiçosDoSistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GERIRUTILIZADORESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UilizadoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualizarDireitosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstruçõesToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CorrigirDatasDosRecibosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton5 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuUpDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcessarPainelDeControloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CópiaDeSegurançaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton6 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton7 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GerirPrivínciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GerirMunicípiosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GerirPaísesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GerirModelosDeFacturasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CriarTabelaDeIPUToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton8 As System.Windows.Forms.ToolStripDropDownButton
End Class
