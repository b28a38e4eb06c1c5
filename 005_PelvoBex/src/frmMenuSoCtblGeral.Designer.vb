<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSoCtblGeral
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSoCtblGeral))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuPaginaInicial = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuRecursosHumanos = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CompraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuLancamentoCompraDeServicos = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuLancamentoCompraDeServoco = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuLancamentoVendaMercadoria = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuLancamentoVendaSevico = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuLancamentoDiverso = New System.Windows.Forms.ToolStripMenuItem()
        Me.FechoDeCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuVendas = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuDiario = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuFluxoDeCaixa = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuVendaRelatorio = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuBalancete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuDocumentos = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuContasaPagar = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuContasaReceber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuCaixa = New System.Windows.Forms.ToolStripDropDownButton()
        Me.opcaoAbrirCaixa = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoFecharCaixa = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarEsconderBarraSuperiorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.visualizadorTitulo = New System.Windows.Forms.ToolStripMenuItem()
        Me.visualizadorMenuLateral = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiversosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TesourariaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UTILITÁRIOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuCalculadoraDeIVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataDeHoje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstadoDaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentro.SuspendLayout()
        Me.Panel5.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(866, 731)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(866, 694)
        Me.Panel3.TabIndex = 1
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(866, 694)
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
        Me.contentorCentro.Size = New System.Drawing.Size(707, 694)
        Me.contentorCentro.TabIndex = 2
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.Color.Transparent
        Me.contentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 24)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(707, 670)
        Me.contentorSala.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(707, 24)
        Me.Panel5.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(707, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "JALNEVAN: Sistema Integrado de gestão Emmpresarial"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.menuCompleto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.menuCompleto.Dock = System.Windows.Forms.DockStyle.Left
        Me.menuCompleto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCompleto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.MenuPaginaInicial, Me.ToolStripSeparator8, Me.ToolStripButton1, Me.ToolStripSeparator2, Me.menuRecursosHumanos, Me.ToolStripSeparator4, Me.MenuVendas, Me.ToolStripSeparator1, Me.menuDocumentos, Me.ToolStripSeparator3, Me.menuCaixa})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(134, 694)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(131, 6)
        '
        'MenuPaginaInicial
        '
        Me.MenuPaginaInicial.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuPaginaInicial.Image = CType(resources.GetObject("MenuPaginaInicial.Image"), System.Drawing.Image)
        Me.MenuPaginaInicial.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuPaginaInicial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuPaginaInicial.Name = "MenuPaginaInicial"
        Me.MenuPaginaInicial.Size = New System.Drawing.Size(131, 54)
        Me.MenuPaginaInicial.Text = "INÍCIO"
        Me.MenuPaginaInicial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(131, 6)
        '
        'menuRecursosHumanos
        '
        Me.menuRecursosHumanos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.menuRecursosHumanos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompraToolStripMenuItem, Me.VendaToolStripMenuItem, Me.subMenuLancamentoDiverso, Me.FechoDeCaixaToolStripMenuItem})
        Me.menuRecursosHumanos.Image = CType(resources.GetObject("menuRecursosHumanos.Image"), System.Drawing.Image)
        Me.menuRecursosHumanos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuRecursosHumanos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuRecursosHumanos.Name = "menuRecursosHumanos"
        Me.menuRecursosHumanos.Size = New System.Drawing.Size(131, 56)
        Me.menuRecursosHumanos.Text = "LANÇAMENTOS"
        Me.menuRecursosHumanos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CompraToolStripMenuItem
        '
        Me.CompraToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuLancamentoCompraDeServicos, Me.subMenuLancamentoCompraDeServoco})
        Me.CompraToolStripMenuItem.Name = "CompraToolStripMenuItem"
        Me.CompraToolStripMenuItem.Size = New System.Drawing.Size(192, 24)
        Me.CompraToolStripMenuItem.Text = "Compra"
        '
        'subMenuLancamentoCompraDeServicos
        '
        Me.subMenuLancamentoCompraDeServicos.Name = "subMenuLancamentoCompraDeServicos"
        Me.subMenuLancamentoCompraDeServicos.Size = New System.Drawing.Size(196, 24)
        Me.subMenuLancamentoCompraDeServicos.Text = "de Mercadorias"
        '
        'subMenuLancamentoCompraDeServoco
        '
        Me.subMenuLancamentoCompraDeServoco.Name = "subMenuLancamentoCompraDeServoco"
        Me.subMenuLancamentoCompraDeServoco.Size = New System.Drawing.Size(196, 24)
        Me.subMenuLancamentoCompraDeServoco.Text = "de Servíços"
        '
        'VendaToolStripMenuItem
        '
        Me.VendaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuLancamentoVendaMercadoria, Me.subMenuLancamentoVendaSevico})
        Me.VendaToolStripMenuItem.Name = "VendaToolStripMenuItem"
        Me.VendaToolStripMenuItem.Size = New System.Drawing.Size(192, 24)
        Me.VendaToolStripMenuItem.Text = "Venda"
        '
        'subMenuLancamentoVendaMercadoria
        '
        Me.subMenuLancamentoVendaMercadoria.Name = "subMenuLancamentoVendaMercadoria"
        Me.subMenuLancamentoVendaMercadoria.Size = New System.Drawing.Size(190, 24)
        Me.subMenuLancamentoVendaMercadoria.Text = "de Mercadoria"
        '
        'subMenuLancamentoVendaSevico
        '
        Me.subMenuLancamentoVendaSevico.Name = "subMenuLancamentoVendaSevico"
        Me.subMenuLancamentoVendaSevico.Size = New System.Drawing.Size(190, 24)
        Me.subMenuLancamentoVendaSevico.Text = "de Servíços"
        '
        'subMenuLancamentoDiverso
        '
        Me.subMenuLancamentoDiverso.Name = "subMenuLancamentoDiverso"
        Me.subMenuLancamentoDiverso.Size = New System.Drawing.Size(192, 24)
        Me.subMenuLancamentoDiverso.Text = "Diversos"
        '
        'FechoDeCaixaToolStripMenuItem
        '
        Me.FechoDeCaixaToolStripMenuItem.Name = "FechoDeCaixaToolStripMenuItem"
        Me.FechoDeCaixaToolStripMenuItem.Size = New System.Drawing.Size(192, 24)
        Me.FechoDeCaixaToolStripMenuItem.Text = "Fecho de caixa"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(131, 6)
        '
        'MenuVendas
        '
        Me.MenuVendas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuVendas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuDiario, Me.subMenuFluxoDeCaixa, Me.subMenuVendaRelatorio, Me.subMenuBalancete})
        Me.MenuVendas.Image = CType(resources.GetObject("MenuVendas.Image"), System.Drawing.Image)
        Me.MenuVendas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuVendas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuVendas.Name = "MenuVendas"
        Me.MenuVendas.Size = New System.Drawing.Size(131, 56)
        Me.MenuVendas.Text = "DOCUMENTOS"
        Me.MenuVendas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'subMenuDiario
        '
        Me.subMenuDiario.Image = CType(resources.GetObject("subMenuDiario.Image"), System.Drawing.Image)
        Me.subMenuDiario.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuDiario.Name = "subMenuDiario"
        Me.subMenuDiario.Size = New System.Drawing.Size(234, 30)
        Me.subMenuDiario.Text = "Diário"
        '
        'subMenuFluxoDeCaixa
        '
        Me.subMenuFluxoDeCaixa.Image = CType(resources.GetObject("subMenuFluxoDeCaixa.Image"), System.Drawing.Image)
        Me.subMenuFluxoDeCaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuFluxoDeCaixa.Name = "subMenuFluxoDeCaixa"
        Me.subMenuFluxoDeCaixa.Size = New System.Drawing.Size(234, 30)
        Me.subMenuFluxoDeCaixa.Text = "Fluxo de Caixa"
        '
        'subMenuVendaRelatorio
        '
        Me.subMenuVendaRelatorio.Image = CType(resources.GetObject("subMenuVendaRelatorio.Image"), System.Drawing.Image)
        Me.subMenuVendaRelatorio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuVendaRelatorio.Name = "subMenuVendaRelatorio"
        Me.subMenuVendaRelatorio.Size = New System.Drawing.Size(234, 30)
        Me.subMenuVendaRelatorio.Text = "Relatório de vendas"
        '
        'subMenuBalancete
        '
        Me.subMenuBalancete.Image = CType(resources.GetObject("subMenuBalancete.Image"), System.Drawing.Image)
        Me.subMenuBalancete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuBalancete.Name = "subMenuBalancete"
        Me.subMenuBalancete.Size = New System.Drawing.Size(234, 30)
        Me.subMenuBalancete.Text = "Balancete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(131, 6)
        '
        'menuDocumentos
        '
        Me.menuDocumentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.menuDocumentos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuContasaPagar, Me.subMenuContasaReceber})
        Me.menuDocumentos.Image = CType(resources.GetObject("menuDocumentos.Image"), System.Drawing.Image)
        Me.menuDocumentos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuDocumentos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuDocumentos.Name = "menuDocumentos"
        Me.menuDocumentos.Size = New System.Drawing.Size(131, 56)
        Me.menuDocumentos.Text = "CONTAS"
        Me.menuDocumentos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'subMenuContasaPagar
        '
        Me.subMenuContasaPagar.Image = CType(resources.GetObject("subMenuContasaPagar.Image"), System.Drawing.Image)
        Me.subMenuContasaPagar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuContasaPagar.Name = "subMenuContasaPagar"
        Me.subMenuContasaPagar.Size = New System.Drawing.Size(216, 30)
        Me.subMenuContasaPagar.Text = "Contas à pagar"
        '
        'subMenuContasaReceber
        '
        Me.subMenuContasaReceber.Image = CType(resources.GetObject("subMenuContasaReceber.Image"), System.Drawing.Image)
        Me.subMenuContasaReceber.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuContasaReceber.Name = "subMenuContasaReceber"
        Me.subMenuContasaReceber.Size = New System.Drawing.Size(216, 30)
        Me.subMenuContasaReceber.Text = "Contas à receber"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(131, 6)
        '
        'menuCaixa
        '
        Me.menuCaixa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAbrirCaixa, Me.opcaoFecharCaixa})
        Me.menuCaixa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCaixa.Image = CType(resources.GetObject("menuCaixa.Image"), System.Drawing.Image)
        Me.menuCaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuCaixa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuCaixa.Name = "menuCaixa"
        Me.menuCaixa.Size = New System.Drawing.Size(131, 54)
        Me.menuCaixa.Text = "CAIXA"
        Me.menuCaixa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'opcaoAbrirCaixa
        '
        Me.opcaoAbrirCaixa.Image = CType(resources.GetObject("opcaoAbrirCaixa.Image"), System.Drawing.Image)
        Me.opcaoAbrirCaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoAbrirCaixa.Name = "opcaoAbrirCaixa"
        Me.opcaoAbrirCaixa.Size = New System.Drawing.Size(135, 30)
        Me.opcaoAbrirCaixa.Text = "Abrir"
        '
        'opcaoFecharCaixa
        '
        Me.opcaoFecharCaixa.Image = CType(resources.GetObject("opcaoFecharCaixa.Image"), System.Drawing.Image)
        Me.opcaoFecharCaixa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoFecharCaixa.Name = "opcaoFecharCaixa"
        Me.opcaoFecharCaixa.Size = New System.Drawing.Size(135, 30)
        Me.opcaoFecharCaixa.Text = "Fechar"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(866, 37)
        Me.Panel2.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MenuStrip1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(685, 37)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.ToolStripMenuItem2, Me.DiversosToolStripMenuItem, Me.UTILITÁRIOSToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(685, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.Image = CType(resources.GetObject("AplicaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AplicaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AplicaçãoToolStripMenuItem.Name = "AplicaçãoToolStripMenuItem"
        Me.AplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(89, 28)
        Me.AplicaçãoToolStripMenuItem.Text = "Voltar"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MostrarEsconderBarraSuperiorToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(112, 28)
        Me.ToolStripMenuItem2.Text = "Visualização"
        '
        'MostrarEsconderBarraSuperiorToolStripMenuItem
        '
        Me.MostrarEsconderBarraSuperiorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.visualizadorTitulo, Me.visualizadorMenuLateral})
        Me.MostrarEsconderBarraSuperiorToolStripMenuItem.Name = "MostrarEsconderBarraSuperiorToolStripMenuItem"
        Me.MostrarEsconderBarraSuperiorToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.MostrarEsconderBarraSuperiorToolStripMenuItem.Text = "Extrutura"
        '
        'visualizadorTitulo
        '
        Me.visualizadorTitulo.Checked = True
        Me.visualizadorTitulo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.visualizadorTitulo.Name = "visualizadorTitulo"
        Me.visualizadorTitulo.Size = New System.Drawing.Size(171, 24)
        Me.visualizadorTitulo.Text = "Título"
        '
        'visualizadorMenuLateral
        '
        Me.visualizadorMenuLateral.Checked = True
        Me.visualizadorMenuLateral.CheckState = System.Windows.Forms.CheckState.Checked
        Me.visualizadorMenuLateral.Name = "visualizadorMenuLateral"
        Me.visualizadorMenuLateral.Size = New System.Drawing.Size(171, 24)
        Me.visualizadorMenuLateral.Text = "Menu lateral"
        '
        'DiversosToolStripMenuItem
        '
        Me.DiversosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UmToolStripMenuItem, Me.TesourariaToolStripMenuItem})
        Me.DiversosToolStripMenuItem.Image = CType(resources.GetObject("DiversosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DiversosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DiversosToolStripMenuItem.Name = "DiversosToolStripMenuItem"
        Me.DiversosToolStripMenuItem.Size = New System.Drawing.Size(135, 28)
        Me.DiversosToolStripMenuItem.Text = "Ferramentas"
        '
        'UmToolStripMenuItem
        '
        Me.UmToolStripMenuItem.Name = "UmToolStripMenuItem"
        Me.UmToolStripMenuItem.Size = New System.Drawing.Size(151, 24)
        Me.UmToolStripMenuItem.Text = "PGC"
        '
        'TesourariaToolStripMenuItem
        '
        Me.TesourariaToolStripMenuItem.Name = "TesourariaToolStripMenuItem"
        Me.TesourariaToolStripMenuItem.Size = New System.Drawing.Size(151, 24)
        Me.TesourariaToolStripMenuItem.Text = "Tesouraria"
        '
        'UTILITÁRIOSToolStripMenuItem
        '
        Me.UTILITÁRIOSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuCalculadoraDeIVA, Me.FecharCaixaToolStripMenuItem})
        Me.UTILITÁRIOSToolStripMenuItem.Name = "UTILITÁRIOSToolStripMenuItem"
        Me.UTILITÁRIOSToolStripMenuItem.Size = New System.Drawing.Size(85, 28)
        Me.UTILITÁRIOSToolStripMenuItem.Text = "Utilitários"
        '
        'subMenuCalculadoraDeIVA
        '
        Me.subMenuCalculadoraDeIVA.Name = "subMenuCalculadoraDeIVA"
        Me.subMenuCalculadoraDeIVA.Size = New System.Drawing.Size(225, 24)
        Me.subMenuCalculadoraDeIVA.Text = "Calculadora de IVA"
        '
        'FecharCaixaToolStripMenuItem
        '
        Me.FecharCaixaToolStripMenuItem.Name = "FecharCaixaToolStripMenuItem"
        Me.FecharCaixaToolStripMenuItem.Size = New System.Drawing.Size(225, 24)
        Me.FecharCaixaToolStripMenuItem.Text = "Fechar Caixa"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.legendaRegisto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(685, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(181, 37)
        Me.Panel4.TabIndex = 1
        '
        'legendaRegisto
        '
        Me.legendaRegisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaRegisto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaRegisto.Location = New System.Drawing.Point(0, 0)
        Me.legendaRegisto.Name = "legendaRegisto"
        Me.legendaRegisto.Size = New System.Drawing.Size(181, 37)
        Me.legendaRegisto.TabIndex = 1
        Me.legendaRegisto.Text = "Registo"
        Me.legendaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataDeHoje, Me.ToolStripStatusLabel4, Me.rodapeEstadoDaCaixa})
        Me.rodape4.Location = New System.Drawing.Point(0, 709)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(866, 22)
        Me.rodape4.TabIndex = 39
        Me.rodape4.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel1.Text = "Caixa: "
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
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel2.Text = "   Data:"
        '
        'rodapeDataDeHoje
        '
        Me.rodapeDataDeHoje.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataDeHoje.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataDeHoje.Name = "rodapeDataDeHoje"
        Me.rodapeDataDeHoje.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDataDeHoje.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel4.Text = "   Estado: "
        '
        'rodapeEstadoDaCaixa
        '
        Me.rodapeEstadoDaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstadoDaCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeEstadoDaCaixa.Name = "rodapeEstadoDaCaixa"
        Me.rodapeEstadoDaCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEstadoDaCaixa.Text = "Vazio"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(131, 54)
        Me.ToolStripButton1.Text = "MOVIMENTOS"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(131, 6)
        '
        'frmMenuSoCtblGeral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(866, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape4)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMenuSoCtblGeral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN - Versão 3.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentro.ResumeLayout(False)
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
    Friend WithEvents menuRecursosHumanos As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuPaginaInicial As System.Windows.Forms.ToolStripButton
    Friend WithEvents CompraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuVendas As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents subMenuDiario As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuFluxoDeCaixa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuVendaRelatorio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuBalancete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuDocumentos As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents subMenuContasaPagar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuContasaReceber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuLancamentoCompraDeServicos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuLancamentoCompraDeServoco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuLancamentoVendaMercadoria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuLancamentoVendaSevico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuLancamentoDiverso As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FechoDeCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuCaixa As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents opcaoAbrirCaixa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoFecharCaixa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataDeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoDaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarEsconderBarraSuperiorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents visualizadorTitulo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents visualizadorMenuLateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiversosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TesourariaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UTILITÁRIOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuCalculadoraDeIVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaRegisto As System.Windows.Forms.Label
    Friend WithEvents FecharCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
End Class
