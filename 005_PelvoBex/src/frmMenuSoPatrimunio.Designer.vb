<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSoPatrimunio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSoPatrimunio))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.legendTituloDaOpcao = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuServicos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoPatrimonio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuCategorias = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuTerceiros = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuUsuarios = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuAplicacao = New System.Windows.Forms.ToolStripDropDownButton()
        Me.botaoTerminarSessao = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoMudarDeUsuario = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciarAplicativo = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoEncerrarAplicacao = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoTerminarSessao2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoMudarDeUsuario2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestãoDosMódulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtalhosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SegurançaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemAlterarSenha = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemCopiaERestauro = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemReciclagem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarEsconderBarraSuperiorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.visualizadorTitulo = New System.Windows.Forms.ToolStripMenuItem()
        Me.visualizadorMenuLateral = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemListaImobilizados = New System.Windows.Forms.ToolStripMenuItem()
        Me.AJUDAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuProgramador = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRegisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreOAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuProgramador = New System.Windows.Forms.ToolStripMenuItem()
        Me.EbrirMegaMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RubricarDiárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataDeHoje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstadoDaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.Panel5.Controls.Add(Me.legendTituloDaOpcao)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(707, 24)
        Me.Panel5.TabIndex = 1
        '
        'legendTituloDaOpcao
        '
        Me.legendTituloDaOpcao.BackColor = System.Drawing.Color.White
        Me.legendTituloDaOpcao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendTituloDaOpcao.Font = New System.Drawing.Font("Lucida Sans", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendTituloDaOpcao.Location = New System.Drawing.Point(0, 0)
        Me.legendTituloDaOpcao.Name = "legendTituloDaOpcao"
        Me.legendTituloDaOpcao.Size = New System.Drawing.Size(707, 24)
        Me.legendTituloDaOpcao.TabIndex = 0
        Me.legendTituloDaOpcao.Text = "MÓDULO VENDAS"
        Me.legendTituloDaOpcao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.menuServicos, Me.ToolStripSeparator6, Me.botaoPatrimonio, Me.ToolStripSeparator1, Me.menuCategorias, Me.ToolStripSeparator3, Me.menuTerceiros, Me.ToolStripSeparator4, Me.ToolStripSeparator5, Me.menuUsuarios, Me.ToolStripSeparator9, Me.menuAplicacao, Me.ToolStripSeparator11, Me.ToolStripButton1, Me.ToolStripSeparator2})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(100, 694)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(97, 6)
        '
        'menuServicos
        '
        Me.menuServicos.Image = CType(resources.GetObject("menuServicos.Image"), System.Drawing.Image)
        Me.menuServicos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuServicos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuServicos.Name = "menuServicos"
        Me.menuServicos.Size = New System.Drawing.Size(97, 56)
        Me.menuServicos.Text = "Início"
        Me.menuServicos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(97, 6)
        '
        'botaoPatrimonio
        '
        Me.botaoPatrimonio.Image = CType(resources.GetObject("botaoPatrimonio.Image"), System.Drawing.Image)
        Me.botaoPatrimonio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoPatrimonio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoPatrimonio.Name = "botaoPatrimonio"
        Me.botaoPatrimonio.Size = New System.Drawing.Size(97, 56)
        Me.botaoPatrimonio.Text = "BENS"
        Me.botaoPatrimonio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoPatrimonio.ToolTipText = "Abrir painel de Prestação de servíços"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(97, 6)
        '
        'menuCategorias
        '
        Me.menuCategorias.Image = CType(resources.GetObject("menuCategorias.Image"), System.Drawing.Image)
        Me.menuCategorias.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuCategorias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuCategorias.Name = "menuCategorias"
        Me.menuCategorias.Size = New System.Drawing.Size(97, 56)
        Me.menuCategorias.Text = "Categorias"
        Me.menuCategorias.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuCategorias.ToolTipText = "Tesouraria"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(97, 6)
        '
        'menuTerceiros
        '
        Me.menuTerceiros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem3})
        Me.menuTerceiros.Image = CType(resources.GetObject("menuTerceiros.Image"), System.Drawing.Image)
        Me.menuTerceiros.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuTerceiros.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuTerceiros.Name = "menuTerceiros"
        Me.menuTerceiros.Size = New System.Drawing.Size(97, 56)
        Me.menuTerceiros.Text = "Terceiros"
        Me.menuTerceiros.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuTerceiros.ToolTipText = "Ver clientes/Fornecedores"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(188, 30)
        Me.ToolStripMenuItem1.Text = "Clientes"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(188, 30)
        Me.ToolStripMenuItem3.Text = "Fornecedores"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(97, 6)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(97, 6)
        '
        'menuUsuarios
        '
        Me.menuUsuarios.Image = CType(resources.GetObject("menuUsuarios.Image"), System.Drawing.Image)
        Me.menuUsuarios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuUsuarios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuUsuarios.Name = "menuUsuarios"
        Me.menuUsuarios.Size = New System.Drawing.Size(97, 56)
        Me.menuUsuarios.Text = "Utilizadores"
        Me.menuUsuarios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(97, 6)
        '
        'menuAplicacao
        '
        Me.menuAplicacao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoTerminarSessao, Me.botaoMudarDeUsuario, Me.botaoReiniciarAplicativo, Me.botaoEncerrarAplicacao})
        Me.menuAplicacao.Image = CType(resources.GetObject("menuAplicacao.Image"), System.Drawing.Image)
        Me.menuAplicacao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuAplicacao.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuAplicacao.Name = "menuAplicacao"
        Me.menuAplicacao.Size = New System.Drawing.Size(97, 56)
        Me.menuAplicacao.Text = "Aplicação"
        Me.menuAplicacao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'botaoTerminarSessao
        '
        Me.botaoTerminarSessao.Image = CType(resources.GetObject("botaoTerminarSessao.Image"), System.Drawing.Image)
        Me.botaoTerminarSessao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoTerminarSessao.Name = "botaoTerminarSessao"
        Me.botaoTerminarSessao.Size = New System.Drawing.Size(242, 30)
        Me.botaoTerminarSessao.Text = "Terminar Sessão"
        '
        'botaoMudarDeUsuario
        '
        Me.botaoMudarDeUsuario.Image = CType(resources.GetObject("botaoMudarDeUsuario.Image"), System.Drawing.Image)
        Me.botaoMudarDeUsuario.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoMudarDeUsuario.Name = "botaoMudarDeUsuario"
        Me.botaoMudarDeUsuario.Size = New System.Drawing.Size(242, 30)
        Me.botaoMudarDeUsuario.Text = "Mudar de Utilizador"
        '
        'botaoReiniciarAplicativo
        '
        Me.botaoReiniciarAplicativo.Image = CType(resources.GetObject("botaoReiniciarAplicativo.Image"), System.Drawing.Image)
        Me.botaoReiniciarAplicativo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciarAplicativo.Name = "botaoReiniciarAplicativo"
        Me.botaoReiniciarAplicativo.Size = New System.Drawing.Size(242, 30)
        Me.botaoReiniciarAplicativo.Text = "Reiniciar o aplicativo"
        '
        'botaoEncerrarAplicacao
        '
        Me.botaoEncerrarAplicacao.Image = CType(resources.GetObject("botaoEncerrarAplicacao.Image"), System.Drawing.Image)
        Me.botaoEncerrarAplicacao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoEncerrarAplicacao.Name = "botaoEncerrarAplicacao"
        Me.botaoEncerrarAplicacao.Size = New System.Drawing.Size(242, 30)
        Me.botaoEncerrarAplicacao.Text = "Encerrar a aplicaçaõ"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(97, 6)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(97, 56)
        Me.ToolStripButton1.Text = "Voltar"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(97, 6)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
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
        Me.Panel6.Size = New System.Drawing.Size(700, 37)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.AtalhosToolStripMenuItem, Me.ToolStripMenuItem2, Me.DocumentosToolStripMenuItem, Me.AJUDAToolStripMenuItem, Me.menuProgramador})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(700, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoSair, Me.botaoTerminarSessao2, Me.botaoMudarDeUsuario2, Me.botaoReiniciar2, Me.GestãoDosMódulosToolStripMenuItem, Me.FecharCaixaToolStripMenuItem})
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
        Me.botaoSair.Size = New System.Drawing.Size(235, 30)
        Me.botaoSair.Text = "Sair do Aplicativo"
        '
        'botaoTerminarSessao2
        '
        Me.botaoTerminarSessao2.Name = "botaoTerminarSessao2"
        Me.botaoTerminarSessao2.Size = New System.Drawing.Size(235, 30)
        Me.botaoTerminarSessao2.Text = "Terminar sessão"
        '
        'botaoMudarDeUsuario2
        '
        Me.botaoMudarDeUsuario2.Name = "botaoMudarDeUsuario2"
        Me.botaoMudarDeUsuario2.Size = New System.Drawing.Size(235, 30)
        Me.botaoMudarDeUsuario2.Text = "Mudar de usuário"
        '
        'botaoReiniciar2
        '
        Me.botaoReiniciar2.Image = CType(resources.GetObject("botaoReiniciar2.Image"), System.Drawing.Image)
        Me.botaoReiniciar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciar2.Name = "botaoReiniciar2"
        Me.botaoReiniciar2.Size = New System.Drawing.Size(235, 30)
        Me.botaoReiniciar2.Text = "Trocar de Módulo"
        '
        'GestãoDosMódulosToolStripMenuItem
        '
        Me.GestãoDosMódulosToolStripMenuItem.Image = CType(resources.GetObject("GestãoDosMódulosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GestãoDosMódulosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GestãoDosMódulosToolStripMenuItem.Name = "GestãoDosMódulosToolStripMenuItem"
        Me.GestãoDosMódulosToolStripMenuItem.Size = New System.Drawing.Size(235, 30)
        Me.GestãoDosMódulosToolStripMenuItem.Text = "Gestão dos módulos"
        '
        'FecharCaixaToolStripMenuItem
        '
        Me.FecharCaixaToolStripMenuItem.Name = "FecharCaixaToolStripMenuItem"
        Me.FecharCaixaToolStripMenuItem.Size = New System.Drawing.Size(235, 30)
        Me.FecharCaixaToolStripMenuItem.Text = "Fechar Caixa"
        '
        'AtalhosToolStripMenuItem
        '
        Me.AtalhosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.SegurançaToolStripMenuItem, Me.itemReciclagem})
        Me.AtalhosToolStripMenuItem.Image = CType(resources.GetObject("AtalhosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AtalhosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AtalhosToolStripMenuItem.Name = "AtalhosToolStripMenuItem"
        Me.AtalhosToolStripMenuItem.Size = New System.Drawing.Size(99, 28)
        Me.AtalhosToolStripMenuItem.Text = "Sistema"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(263, 30)
        Me.ToolStripMenuItem4.Text = "Painel de Administração"
        '
        'SegurançaToolStripMenuItem
        '
        Me.SegurançaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemAlterarSenha, Me.itemCopiaERestauro})
        Me.SegurançaToolStripMenuItem.Image = CType(resources.GetObject("SegurançaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SegurançaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SegurançaToolStripMenuItem.Name = "SegurançaToolStripMenuItem"
        Me.SegurançaToolStripMenuItem.Size = New System.Drawing.Size(263, 30)
        Me.SegurançaToolStripMenuItem.Text = "Segurança"
        '
        'itemAlterarSenha
        '
        Me.itemAlterarSenha.Image = CType(resources.GetObject("itemAlterarSenha.Image"), System.Drawing.Image)
        Me.itemAlterarSenha.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemAlterarSenha.Name = "itemAlterarSenha"
        Me.itemAlterarSenha.Size = New System.Drawing.Size(312, 24)
        Me.itemAlterarSenha.Text = "Alterar minha senha"
        '
        'itemCopiaERestauro
        '
        Me.itemCopiaERestauro.Image = CType(resources.GetObject("itemCopiaERestauro.Image"), System.Drawing.Image)
        Me.itemCopiaERestauro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemCopiaERestauro.Name = "itemCopiaERestauro"
        Me.itemCopiaERestauro.Size = New System.Drawing.Size(312, 24)
        Me.itemCopiaERestauro.Text = "Cópia de segurança e Restauro"
        '
        'itemReciclagem
        '
        Me.itemReciclagem.Image = CType(resources.GetObject("itemReciclagem.Image"), System.Drawing.Image)
        Me.itemReciclagem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemReciclagem.Name = "itemReciclagem"
        Me.itemReciclagem.Size = New System.Drawing.Size(263, 30)
        Me.itemReciclagem.Text = "Reciclagem"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MostrarEsconderBarraSuperiorToolStripMenuItem})
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(71, 28)
        Me.ToolStripMenuItem2.Text = "Ver"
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
        'DocumentosToolStripMenuItem
        '
        Me.DocumentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemListaImobilizados})
        Me.DocumentosToolStripMenuItem.Image = CType(resources.GetObject("DocumentosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DocumentosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DocumentosToolStripMenuItem.Name = "DocumentosToolStripMenuItem"
        Me.DocumentosToolStripMenuItem.Size = New System.Drawing.Size(138, 28)
        Me.DocumentosToolStripMenuItem.Text = "Documentos"
        '
        'itemListaImobilizados
        '
        Me.itemListaImobilizados.Image = CType(resources.GetObject("itemListaImobilizados.Image"), System.Drawing.Image)
        Me.itemListaImobilizados.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemListaImobilizados.Name = "itemListaImobilizados"
        Me.itemListaImobilizados.Size = New System.Drawing.Size(232, 30)
        Me.itemListaImobilizados.Text = "Lista de imobilizados"
        '
        'AJUDAToolStripMenuItem
        '
        Me.AJUDAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuProgramador, Me.subMenuRegisto, Me.SobreOAplicativoToolStripMenuItem})
        Me.AJUDAToolStripMenuItem.Image = CType(resources.GetObject("AJUDAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AJUDAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AJUDAToolStripMenuItem.Name = "AJUDAToolStripMenuItem"
        Me.AJUDAToolStripMenuItem.Size = New System.Drawing.Size(88, 28)
        Me.AJUDAToolStripMenuItem.Text = "Ajuda"
        '
        'subMenuProgramador
        '
        Me.subMenuProgramador.Name = "subMenuProgramador"
        Me.subMenuProgramador.Size = New System.Drawing.Size(236, 24)
        Me.subMenuProgramador.Text = "Sobre o programador"
        '
        'subMenuRegisto
        '
        Me.subMenuRegisto.Enabled = False
        Me.subMenuRegisto.Name = "subMenuRegisto"
        Me.subMenuRegisto.Size = New System.Drawing.Size(236, 24)
        Me.subMenuRegisto.Text = "Registo do produto"
        '
        'SobreOAplicativoToolStripMenuItem
        '
        Me.SobreOAplicativoToolStripMenuItem.Name = "SobreOAplicativoToolStripMenuItem"
        Me.SobreOAplicativoToolStripMenuItem.Size = New System.Drawing.Size(236, 24)
        Me.SobreOAplicativoToolStripMenuItem.Text = "Sobre o aplicativo"
        '
        'menuProgramador
        '
        Me.menuProgramador.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EbrirMegaMenuToolStripMenuItem, Me.RubricarDiárioToolStripMenuItem})
        Me.menuProgramador.Image = CType(resources.GetObject("menuProgramador.Image"), System.Drawing.Image)
        Me.menuProgramador.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuProgramador.Name = "menuProgramador"
        Me.menuProgramador.Size = New System.Drawing.Size(142, 28)
        Me.menuProgramador.Text = "Programador"
        '
        'EbrirMegaMenuToolStripMenuItem
        '
        Me.EbrirMegaMenuToolStripMenuItem.Name = "EbrirMegaMenuToolStripMenuItem"
        Me.EbrirMegaMenuToolStripMenuItem.Size = New System.Drawing.Size(208, 24)
        Me.EbrirMegaMenuToolStripMenuItem.Text = "Abrir Mega Menu"
        '
        'RubricarDiárioToolStripMenuItem
        '
        Me.RubricarDiárioToolStripMenuItem.Name = "RubricarDiárioToolStripMenuItem"
        Me.RubricarDiárioToolStripMenuItem.Size = New System.Drawing.Size(208, 24)
        Me.RubricarDiárioToolStripMenuItem.Text = "Rubricar diário"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.legendaRegisto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(700, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(166, 37)
        Me.Panel4.TabIndex = 1
        '
        'legendaRegisto
        '
        Me.legendaRegisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaRegisto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaRegisto.Location = New System.Drawing.Point(0, 0)
        Me.legendaRegisto.Name = "legendaRegisto"
        Me.legendaRegisto.Size = New System.Drawing.Size(166, 37)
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
        'frmMenuSoPatrimunio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(866, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape4)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMenuSoPatrimunio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN (GESTÃO PATRIMONIAL) - Versão 3.0"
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
    Friend WithEvents legendTituloDaOpcao As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoPatrimonio As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuServicos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuAplicacao As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents botaoTerminarSessao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoMudarDeUsuario As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReiniciarAplicativo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoEncerrarAplicacao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuUsuarios As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuCategorias As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuTerceiros As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataDeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoDaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoTerminarSessao2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoMudarDeUsuario2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReiniciar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtalhosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SegurançaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemAlterarSenha As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemCopiaERestauro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemReciclagem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarEsconderBarraSuperiorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents visualizadorTitulo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents visualizadorMenuLateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemListaImobilizados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AJUDAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuProgramador As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRegisto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreOAplicativoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuProgramador As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EbrirMegaMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RubricarDiárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents legendaRegisto As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GestãoDosMódulosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FecharCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
