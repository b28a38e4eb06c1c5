<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuIntegrado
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuIntegrado))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.botaoMenuAntigo = New System.Windows.Forms.Button()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuPaginaInicial = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuRecursosHumanos = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuCandidatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuFuncionarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRhParametros = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRHCategorias = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRhFuncoes = New System.Windows.Forms.ToolStripMenuItem()
        Me.submenuRhHorasExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRhSubssidios = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRhDeslocacoes = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelaDeIRTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DemostraçãoDoCálculoSalarialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeCandidatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeFuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolhaDeSalárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PadrãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TítuloDeVencimentoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuLivroDePontos = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuConfiguracoes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuVendas = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuListaNominal = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuVendaSessao = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuProdutos = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstoquesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelaDePreçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminDeVendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatórioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatórioToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuContabilidade = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuContabilidadeGeral = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuContabilidadeAnalitica = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDocumentos = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuClientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFornecedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupervisãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetalhesDoSistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnosEconómicosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TesourariaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GerirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoriasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatóriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuSeguranca = New System.Windows.Forms.ToolStripDropDownButton()
        Me.subMenuGerirUsuários = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuCopiaDeSeguranca = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuAlterarSenha = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoTerminarSessao = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciar = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarEsconderBarraSuperiorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.visualizadorTitulo = New System.Windows.Forms.ToolStripMenuItem()
        Me.visualizadorMenuLateral = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuCalculadoraDeIVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PainelDoProgramadorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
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
        Me.Label1.Text = "JALNEVAN: Sistema Integrado de gestão Empresarial"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorEsquerda
        '
        Me.contentorEsquerda.BackColor = System.Drawing.Color.White
        Me.contentorEsquerda.Controls.Add(Me.botaoMenuAntigo)
        Me.contentorEsquerda.Controls.Add(Me.menuCompleto)
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(159, 694)
        Me.contentorEsquerda.TabIndex = 1
        '
        'botaoMenuAntigo
        '
        Me.botaoMenuAntigo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoMenuAntigo.Location = New System.Drawing.Point(0, 655)
        Me.botaoMenuAntigo.Name = "botaoMenuAntigo"
        Me.botaoMenuAntigo.Size = New System.Drawing.Size(118, 31)
        Me.botaoMenuAntigo.TabIndex = 1
        Me.botaoMenuAntigo.Text = "Menu adicional"
        Me.botaoMenuAntigo.UseVisualStyleBackColor = True
        '
        'menuCompleto
        '
        Me.menuCompleto.Dock = System.Windows.Forms.DockStyle.Left
        Me.menuCompleto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCompleto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.MenuPaginaInicial, Me.ToolStripSeparator2, Me.menuRecursosHumanos, Me.ToolStripSeparator4, Me.MenuVendas, Me.ToolStripSeparator1, Me.menuContabilidade, Me.menuDocumentos, Me.ToolStripSeparator8, Me.ToolStripDropDownButton3, Me.ToolStripSeparator7, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.menuSeguranca, Me.ToolStripSeparator6})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(128, 694)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(125, 6)
        '
        'MenuPaginaInicial
        '
        Me.MenuPaginaInicial.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuPaginaInicial.Image = CType(resources.GetObject("MenuPaginaInicial.Image"), System.Drawing.Image)
        Me.MenuPaginaInicial.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuPaginaInicial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuPaginaInicial.Name = "MenuPaginaInicial"
        Me.MenuPaginaInicial.Size = New System.Drawing.Size(125, 54)
        Me.MenuPaginaInicial.Text = "INÍCIO"
        Me.MenuPaginaInicial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(125, 6)
        '
        'menuRecursosHumanos
        '
        Me.menuRecursosHumanos.BackColor = System.Drawing.Color.White
        Me.menuRecursosHumanos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuCandidatos, Me.subMenuFuncionarios, Me.subMenuRhParametros, Me.ListasToolStripMenuItem1, Me.FolhaDeSalárioToolStripMenuItem, Me.subMenuLivroDePontos, Me.subMenuConfiguracoes})
        Me.menuRecursosHumanos.Image = CType(resources.GetObject("menuRecursosHumanos.Image"), System.Drawing.Image)
        Me.menuRecursosHumanos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuRecursosHumanos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuRecursosHumanos.Name = "menuRecursosHumanos"
        Me.menuRecursosHumanos.Size = New System.Drawing.Size(125, 56)
        Me.menuRecursosHumanos.Text = "R. HUMANOS"
        Me.menuRecursosHumanos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'subMenuCandidatos
        '
        Me.subMenuCandidatos.Image = CType(resources.GetObject("subMenuCandidatos.Image"), System.Drawing.Image)
        Me.subMenuCandidatos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuCandidatos.Name = "subMenuCandidatos"
        Me.subMenuCandidatos.Size = New System.Drawing.Size(200, 30)
        Me.subMenuCandidatos.Text = "Candidatos"
        '
        'subMenuFuncionarios
        '
        Me.subMenuFuncionarios.Image = CType(resources.GetObject("subMenuFuncionarios.Image"), System.Drawing.Image)
        Me.subMenuFuncionarios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuFuncionarios.Name = "subMenuFuncionarios"
        Me.subMenuFuncionarios.Size = New System.Drawing.Size(200, 30)
        Me.subMenuFuncionarios.Text = "Funcionários"
        '
        'subMenuRhParametros
        '
        Me.subMenuRhParametros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuRHCategorias, Me.subMenuRhFuncoes, Me.submenuRhHorasExtras, Me.subMenuRhSubssidios, Me.subMenuRhDeslocacoes, Me.TabelaDeIRTToolStripMenuItem, Me.DemostraçãoDoCálculoSalarialToolStripMenuItem})
        Me.subMenuRhParametros.Image = CType(resources.GetObject("subMenuRhParametros.Image"), System.Drawing.Image)
        Me.subMenuRhParametros.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuRhParametros.Name = "subMenuRhParametros"
        Me.subMenuRhParametros.Size = New System.Drawing.Size(200, 30)
        Me.subMenuRhParametros.Text = "Parámetros"
        '
        'subMenuRHCategorias
        '
        Me.subMenuRHCategorias.Name = "subMenuRHCategorias"
        Me.subMenuRHCategorias.Size = New System.Drawing.Size(317, 24)
        Me.subMenuRHCategorias.Text = "Categorias"
        '
        'subMenuRhFuncoes
        '
        Me.subMenuRhFuncoes.Name = "subMenuRhFuncoes"
        Me.subMenuRhFuncoes.Size = New System.Drawing.Size(317, 24)
        Me.subMenuRhFuncoes.Text = "Funções"
        '
        'submenuRhHorasExtras
        '
        Me.submenuRhHorasExtras.Name = "submenuRhHorasExtras"
        Me.submenuRhHorasExtras.Size = New System.Drawing.Size(317, 24)
        Me.submenuRhHorasExtras.Text = "Horas extra"
        '
        'subMenuRhSubssidios
        '
        Me.subMenuRhSubssidios.Name = "subMenuRhSubssidios"
        Me.subMenuRhSubssidios.Size = New System.Drawing.Size(317, 24)
        Me.subMenuRhSubssidios.Text = "Subssídios"
        '
        'subMenuRhDeslocacoes
        '
        Me.subMenuRhDeslocacoes.Name = "subMenuRhDeslocacoes"
        Me.subMenuRhDeslocacoes.Size = New System.Drawing.Size(317, 24)
        Me.subMenuRhDeslocacoes.Text = "Deslocações"
        '
        'TabelaDeIRTToolStripMenuItem
        '
        Me.TabelaDeIRTToolStripMenuItem.Name = "TabelaDeIRTToolStripMenuItem"
        Me.TabelaDeIRTToolStripMenuItem.Size = New System.Drawing.Size(317, 24)
        Me.TabelaDeIRTToolStripMenuItem.Text = "Tabela de IRT"
        '
        'DemostraçãoDoCálculoSalarialToolStripMenuItem
        '
        Me.DemostraçãoDoCálculoSalarialToolStripMenuItem.Name = "DemostraçãoDoCálculoSalarialToolStripMenuItem"
        Me.DemostraçãoDoCálculoSalarialToolStripMenuItem.Size = New System.Drawing.Size(317, 24)
        Me.DemostraçãoDoCálculoSalarialToolStripMenuItem.Text = "Demostração do Cálculo salarial"
        '
        'ListasToolStripMenuItem1
        '
        Me.ListasToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeCandidatosToolStripMenuItem, Me.DeFuncionáriosToolStripMenuItem})
        Me.ListasToolStripMenuItem1.Image = CType(resources.GetObject("ListasToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ListasToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListasToolStripMenuItem1.Name = "ListasToolStripMenuItem1"
        Me.ListasToolStripMenuItem1.Size = New System.Drawing.Size(200, 30)
        Me.ListasToolStripMenuItem1.Text = "Listas"
        '
        'DeCandidatosToolStripMenuItem
        '
        Me.DeCandidatosToolStripMenuItem.Image = CType(resources.GetObject("DeCandidatosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeCandidatosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DeCandidatosToolStripMenuItem.Name = "DeCandidatosToolStripMenuItem"
        Me.DeCandidatosToolStripMenuItem.Size = New System.Drawing.Size(200, 30)
        Me.DeCandidatosToolStripMenuItem.Text = "De Candidatos"
        '
        'DeFuncionáriosToolStripMenuItem
        '
        Me.DeFuncionáriosToolStripMenuItem.Image = CType(resources.GetObject("DeFuncionáriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeFuncionáriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DeFuncionáriosToolStripMenuItem.Name = "DeFuncionáriosToolStripMenuItem"
        Me.DeFuncionáriosToolStripMenuItem.Size = New System.Drawing.Size(200, 30)
        Me.DeFuncionáriosToolStripMenuItem.Text = "De funcionários"
        '
        'FolhaDeSalárioToolStripMenuItem
        '
        Me.FolhaDeSalárioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PadrãoToolStripMenuItem, Me.TítuloDeVencimentoToolStripMenuItem1})
        Me.FolhaDeSalárioToolStripMenuItem.Image = CType(resources.GetObject("FolhaDeSalárioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FolhaDeSalárioToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FolhaDeSalárioToolStripMenuItem.Name = "FolhaDeSalárioToolStripMenuItem"
        Me.FolhaDeSalárioToolStripMenuItem.Size = New System.Drawing.Size(200, 30)
        Me.FolhaDeSalárioToolStripMenuItem.Text = "Folha de salário"
        '
        'PadrãoToolStripMenuItem
        '
        Me.PadrãoToolStripMenuItem.Name = "PadrãoToolStripMenuItem"
        Me.PadrãoToolStripMenuItem.Size = New System.Drawing.Size(230, 24)
        Me.PadrãoToolStripMenuItem.Text = "Padrão"
        '
        'TítuloDeVencimentoToolStripMenuItem1
        '
        Me.TítuloDeVencimentoToolStripMenuItem1.Name = "TítuloDeVencimentoToolStripMenuItem1"
        Me.TítuloDeVencimentoToolStripMenuItem1.Size = New System.Drawing.Size(230, 24)
        Me.TítuloDeVencimentoToolStripMenuItem1.Text = "Título de vencimento"
        '
        'subMenuLivroDePontos
        '
        Me.subMenuLivroDePontos.Image = CType(resources.GetObject("subMenuLivroDePontos.Image"), System.Drawing.Image)
        Me.subMenuLivroDePontos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuLivroDePontos.Name = "subMenuLivroDePontos"
        Me.subMenuLivroDePontos.Size = New System.Drawing.Size(200, 30)
        Me.subMenuLivroDePontos.Text = "Livro de pontos"
        '
        'subMenuConfiguracoes
        '
        Me.subMenuConfiguracoes.Image = CType(resources.GetObject("subMenuConfiguracoes.Image"), System.Drawing.Image)
        Me.subMenuConfiguracoes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuConfiguracoes.Name = "subMenuConfiguracoes"
        Me.subMenuConfiguracoes.Size = New System.Drawing.Size(200, 30)
        Me.subMenuConfiguracoes.Text = "Configurações"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(125, 6)
        '
        'MenuVendas
        '
        Me.MenuVendas.BackColor = System.Drawing.Color.White
        Me.MenuVendas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuListaNominal, Me.subMenuVendaSessao, Me.subMenuProdutos, Me.AdminDeVendasToolStripMenuItem})
        Me.MenuVendas.Image = CType(resources.GetObject("MenuVendas.Image"), System.Drawing.Image)
        Me.MenuVendas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuVendas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuVendas.Name = "MenuVendas"
        Me.MenuVendas.Size = New System.Drawing.Size(125, 56)
        Me.MenuVendas.Text = "VENDAS"
        Me.MenuVendas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'subMenuListaNominal
        '
        Me.subMenuListaNominal.Image = CType(resources.GetObject("subMenuListaNominal.Image"), System.Drawing.Image)
        Me.subMenuListaNominal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuListaNominal.Name = "subMenuListaNominal"
        Me.subMenuListaNominal.Size = New System.Drawing.Size(219, 30)
        Me.subMenuListaNominal.Text = "Ir ao Menu"
        '
        'subMenuVendaSessao
        '
        Me.subMenuVendaSessao.Image = CType(resources.GetObject("subMenuVendaSessao.Image"), System.Drawing.Image)
        Me.subMenuVendaSessao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuVendaSessao.Name = "subMenuVendaSessao"
        Me.subMenuVendaSessao.Size = New System.Drawing.Size(219, 30)
        Me.subMenuVendaSessao.Text = "Iniciar Caixa"
        '
        'subMenuProdutos
        '
        Me.subMenuProdutos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EstoquesToolStripMenuItem, Me.TabelaDePreçosToolStripMenuItem})
        Me.subMenuProdutos.Image = CType(resources.GetObject("subMenuProdutos.Image"), System.Drawing.Image)
        Me.subMenuProdutos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuProdutos.Name = "subMenuProdutos"
        Me.subMenuProdutos.Size = New System.Drawing.Size(219, 30)
        Me.subMenuProdutos.Text = "Produtos"
        '
        'EstoquesToolStripMenuItem
        '
        Me.EstoquesToolStripMenuItem.Name = "EstoquesToolStripMenuItem"
        Me.EstoquesToolStripMenuItem.Size = New System.Drawing.Size(205, 24)
        Me.EstoquesToolStripMenuItem.Text = "Estoques"
        '
        'TabelaDePreçosToolStripMenuItem
        '
        Me.TabelaDePreçosToolStripMenuItem.Name = "TabelaDePreçosToolStripMenuItem"
        Me.TabelaDePreçosToolStripMenuItem.Size = New System.Drawing.Size(205, 24)
        Me.TabelaDePreçosToolStripMenuItem.Text = "Tabela de preços"
        '
        'AdminDeVendasToolStripMenuItem
        '
        Me.AdminDeVendasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelatórioToolStripMenuItem, Me.RelatórioToolStripMenuItem1})
        Me.AdminDeVendasToolStripMenuItem.Name = "AdminDeVendasToolStripMenuItem"
        Me.AdminDeVendasToolStripMenuItem.Size = New System.Drawing.Size(219, 30)
        Me.AdminDeVendasToolStripMenuItem.Text = "Admin. de vendas"
        '
        'RelatórioToolStripMenuItem
        '
        Me.RelatórioToolStripMenuItem.Name = "RelatórioToolStripMenuItem"
        Me.RelatórioToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.RelatórioToolStripMenuItem.Text = "Variáveis"
        '
        'RelatórioToolStripMenuItem1
        '
        Me.RelatórioToolStripMenuItem1.Name = "RelatórioToolStripMenuItem1"
        Me.RelatórioToolStripMenuItem1.Size = New System.Drawing.Size(146, 24)
        Me.RelatórioToolStripMenuItem1.Text = "Relatório"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(125, 6)
        '
        'menuContabilidade
        '
        Me.menuContabilidade.BackColor = System.Drawing.Color.White
        Me.menuContabilidade.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuContabilidadeGeral, Me.subMenuContabilidadeAnalitica})
        Me.menuContabilidade.Image = CType(resources.GetObject("menuContabilidade.Image"), System.Drawing.Image)
        Me.menuContabilidade.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuContabilidade.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuContabilidade.Name = "menuContabilidade"
        Me.menuContabilidade.Size = New System.Drawing.Size(125, 56)
        Me.menuContabilidade.Text = "Contabilidade"
        Me.menuContabilidade.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'subMenuContabilidadeGeral
        '
        Me.subMenuContabilidadeGeral.Image = CType(resources.GetObject("subMenuContabilidadeGeral.Image"), System.Drawing.Image)
        Me.subMenuContabilidadeGeral.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuContabilidadeGeral.Name = "subMenuContabilidadeGeral"
        Me.subMenuContabilidadeGeral.Size = New System.Drawing.Size(150, 30)
        Me.subMenuContabilidadeGeral.Text = "Geral"
        '
        'subMenuContabilidadeAnalitica
        '
        Me.subMenuContabilidadeAnalitica.Image = CType(resources.GetObject("subMenuContabilidadeAnalitica.Image"), System.Drawing.Image)
        Me.subMenuContabilidadeAnalitica.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuContabilidadeAnalitica.Name = "subMenuContabilidadeAnalitica"
        Me.subMenuContabilidadeAnalitica.Size = New System.Drawing.Size(150, 30)
        Me.subMenuContabilidadeAnalitica.Text = "Analítica"
        '
        'menuDocumentos
        '
        Me.menuDocumentos.BackColor = System.Drawing.Color.White
        Me.menuDocumentos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuClientes, Me.menuFornecedores})
        Me.menuDocumentos.Image = CType(resources.GetObject("menuDocumentos.Image"), System.Drawing.Image)
        Me.menuDocumentos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuDocumentos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuDocumentos.Name = "menuDocumentos"
        Me.menuDocumentos.Size = New System.Drawing.Size(125, 56)
        Me.menuDocumentos.Text = "TERCEIROS"
        Me.menuDocumentos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'subMenuClientes
        '
        Me.subMenuClientes.Image = CType(resources.GetObject("subMenuClientes.Image"), System.Drawing.Image)
        Me.subMenuClientes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuClientes.Name = "subMenuClientes"
        Me.subMenuClientes.Size = New System.Drawing.Size(188, 30)
        Me.subMenuClientes.Text = "Clientes"
        '
        'menuFornecedores
        '
        Me.menuFornecedores.Image = CType(resources.GetObject("menuFornecedores.Image"), System.Drawing.Image)
        Me.menuFornecedores.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuFornecedores.Name = "menuFornecedores"
        Me.menuFornecedores.Size = New System.Drawing.Size(188, 30)
        Me.menuFornecedores.Text = "Fornecedores"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(125, 6)
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CToolStripMenuItem, Me.VendasToolStripMenuItem, Me.SupervisãoToolStripMenuItem, Me.DetalhesDoSistemaToolStripMenuItem, Me.AnosEconómicosToolStripMenuItem, Me.TesourariaToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(125, 56)
        Me.ToolStripDropDownButton3.Text = "Administração"
        Me.ToolStripDropDownButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CToolStripMenuItem
        '
        Me.CToolStripMenuItem.Image = CType(resources.GetObject("CToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CToolStripMenuItem.Name = "CToolStripMenuItem"
        Me.CToolStripMenuItem.Size = New System.Drawing.Size(300, 30)
        Me.CToolStripMenuItem.Text = "Parámetros da empresa"
        '
        'VendasToolStripMenuItem
        '
        Me.VendasToolStripMenuItem.Image = CType(resources.GetObject("VendasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VendasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VendasToolStripMenuItem.Name = "VendasToolStripMenuItem"
        Me.VendasToolStripMenuItem.Size = New System.Drawing.Size(300, 30)
        Me.VendasToolStripMenuItem.Text = "Variáveis e constantes gerais"
        '
        'SupervisãoToolStripMenuItem
        '
        Me.SupervisãoToolStripMenuItem.Name = "SupervisãoToolStripMenuItem"
        Me.SupervisãoToolStripMenuItem.Size = New System.Drawing.Size(300, 30)
        Me.SupervisãoToolStripMenuItem.Text = "Supervisão"
        '
        'DetalhesDoSistemaToolStripMenuItem
        '
        Me.DetalhesDoSistemaToolStripMenuItem.Name = "DetalhesDoSistemaToolStripMenuItem"
        Me.DetalhesDoSistemaToolStripMenuItem.Size = New System.Drawing.Size(300, 30)
        Me.DetalhesDoSistemaToolStripMenuItem.Text = "Detalhes do sistema"
        '
        'AnosEconómicosToolStripMenuItem
        '
        Me.AnosEconómicosToolStripMenuItem.Name = "AnosEconómicosToolStripMenuItem"
        Me.AnosEconómicosToolStripMenuItem.Size = New System.Drawing.Size(300, 30)
        Me.AnosEconómicosToolStripMenuItem.Text = "Anos económicos"
        '
        'TesourariaToolStripMenuItem
        '
        Me.TesourariaToolStripMenuItem.Name = "TesourariaToolStripMenuItem"
        Me.TesourariaToolStripMenuItem.Size = New System.Drawing.Size(300, 30)
        Me.TesourariaToolStripMenuItem.Text = "Tesouraria"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(125, 6)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GerirToolStripMenuItem, Me.CategoriasToolStripMenuItem, Me.RelatóriosToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(125, 56)
        Me.ToolStripDropDownButton1.Text = "PATRIMÓNIO"
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GerirToolStripMenuItem
        '
        Me.GerirToolStripMenuItem.Image = CType(resources.GetObject("GerirToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GerirToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GerirToolStripMenuItem.Name = "GerirToolStripMenuItem"
        Me.GerirToolStripMenuItem.Size = New System.Drawing.Size(167, 30)
        Me.GerirToolStripMenuItem.Text = "GERIR"
        '
        'CategoriasToolStripMenuItem
        '
        Me.CategoriasToolStripMenuItem.Image = CType(resources.GetObject("CategoriasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CategoriasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CategoriasToolStripMenuItem.Name = "CategoriasToolStripMenuItem"
        Me.CategoriasToolStripMenuItem.Size = New System.Drawing.Size(167, 30)
        Me.CategoriasToolStripMenuItem.Text = "Categorias"
        '
        'RelatóriosToolStripMenuItem
        '
        Me.RelatóriosToolStripMenuItem.Image = CType(resources.GetObject("RelatóriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RelatóriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RelatóriosToolStripMenuItem.Name = "RelatóriosToolStripMenuItem"
        Me.RelatóriosToolStripMenuItem.Size = New System.Drawing.Size(167, 30)
        Me.RelatóriosToolStripMenuItem.Text = "Relatórios"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(125, 6)
        '
        'menuSeguranca
        '
        Me.menuSeguranca.BackColor = System.Drawing.Color.White
        Me.menuSeguranca.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuGerirUsuários, Me.subMenuCopiaDeSeguranca, Me.subMenuAlterarSenha})
        Me.menuSeguranca.Image = CType(resources.GetObject("menuSeguranca.Image"), System.Drawing.Image)
        Me.menuSeguranca.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuSeguranca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuSeguranca.Name = "menuSeguranca"
        Me.menuSeguranca.Size = New System.Drawing.Size(125, 56)
        Me.menuSeguranca.Text = "SEGURANÇA"
        Me.menuSeguranca.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'subMenuGerirUsuários
        '
        Me.subMenuGerirUsuários.Image = CType(resources.GetObject("subMenuGerirUsuários.Image"), System.Drawing.Image)
        Me.subMenuGerirUsuários.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuGerirUsuários.Name = "subMenuGerirUsuários"
        Me.subMenuGerirUsuários.Size = New System.Drawing.Size(238, 30)
        Me.subMenuGerirUsuários.Text = "Gerir Usuários"
        '
        'subMenuCopiaDeSeguranca
        '
        Me.subMenuCopiaDeSeguranca.Image = CType(resources.GetObject("subMenuCopiaDeSeguranca.Image"), System.Drawing.Image)
        Me.subMenuCopiaDeSeguranca.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuCopiaDeSeguranca.Name = "subMenuCopiaDeSeguranca"
        Me.subMenuCopiaDeSeguranca.Size = New System.Drawing.Size(238, 30)
        Me.subMenuCopiaDeSeguranca.Text = "Cópia de segurança"
        '
        'subMenuAlterarSenha
        '
        Me.subMenuAlterarSenha.Image = CType(resources.GetObject("subMenuAlterarSenha.Image"), System.Drawing.Image)
        Me.subMenuAlterarSenha.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuAlterarSenha.Name = "subMenuAlterarSenha"
        Me.subMenuAlterarSenha.Size = New System.Drawing.Size(238, 30)
        Me.subMenuAlterarSenha.Text = "Alterar minha senha"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(125, 6)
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
        Me.Panel6.Size = New System.Drawing.Size(678, 37)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.ToolStripMenuItem2, Me.UtilitáriosToolStripMenuItem, Me.ManutençãoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(678, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoTerminarSessao, Me.botaoReiniciar, Me.botaoSair})
        Me.AplicaçãoToolStripMenuItem.Image = CType(resources.GetObject("AplicaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AplicaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AplicaçãoToolStripMenuItem.Name = "AplicaçãoToolStripMenuItem"
        Me.AplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(122, 28)
        Me.AplicaçãoToolStripMenuItem.Text = "Aplicação"
        '
        'botaoTerminarSessao
        '
        Me.botaoTerminarSessao.Image = CType(resources.GetObject("botaoTerminarSessao.Image"), System.Drawing.Image)
        Me.botaoTerminarSessao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoTerminarSessao.Name = "botaoTerminarSessao"
        Me.botaoTerminarSessao.Size = New System.Drawing.Size(214, 30)
        Me.botaoTerminarSessao.Text = "Terminar sessão"
        '
        'botaoReiniciar
        '
        Me.botaoReiniciar.Image = CType(resources.GetObject("botaoReiniciar.Image"), System.Drawing.Image)
        Me.botaoReiniciar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciar.Name = "botaoReiniciar"
        Me.botaoReiniciar.Size = New System.Drawing.Size(214, 30)
        Me.botaoReiniciar.Text = "Reiniciar"
        '
        'botaoSair
        '
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(214, 30)
        Me.botaoSair.Text = "Sair do Aplicativo"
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
        'UtilitáriosToolStripMenuItem
        '
        Me.UtilitáriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuCalculadoraDeIVA})
        Me.UtilitáriosToolStripMenuItem.Name = "UtilitáriosToolStripMenuItem"
        Me.UtilitáriosToolStripMenuItem.Size = New System.Drawing.Size(85, 28)
        Me.UtilitáriosToolStripMenuItem.Text = "Utilitários"
        '
        'subMenuCalculadoraDeIVA
        '
        Me.subMenuCalculadoraDeIVA.Name = "subMenuCalculadoraDeIVA"
        Me.subMenuCalculadoraDeIVA.Size = New System.Drawing.Size(225, 24)
        Me.subMenuCalculadoraDeIVA.Text = "Calculadora de IVA"
        '
        'ManutençãoToolStripMenuItem
        '
        Me.ManutençãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PainelDoProgramadorToolStripMenuItem})
        Me.ManutençãoToolStripMenuItem.Name = "ManutençãoToolStripMenuItem"
        Me.ManutençãoToolStripMenuItem.Size = New System.Drawing.Size(64, 28)
        Me.ManutençãoToolStripMenuItem.Text = "Ajuda"
        '
        'PainelDoProgramadorToolStripMenuItem
        '
        Me.PainelDoProgramadorToolStripMenuItem.Name = "PainelDoProgramadorToolStripMenuItem"
        Me.PainelDoProgramadorToolStripMenuItem.Size = New System.Drawing.Size(175, 24)
        Me.PainelDoProgramadorToolStripMenuItem.Text = "Manutenção"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.legendaRegisto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(678, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(188, 37)
        Me.Panel4.TabIndex = 1
        '
        'legendaRegisto
        '
        Me.legendaRegisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaRegisto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaRegisto.Location = New System.Drawing.Point(0, 0)
        Me.legendaRegisto.Name = "legendaRegisto"
        Me.legendaRegisto.Size = New System.Drawing.Size(188, 37)
        Me.legendaRegisto.TabIndex = 0
        Me.legendaRegisto.Text = "Registo"
        Me.legendaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMenuIntegrado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(866, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMenuIntegrado"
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
        Me.ResumeLayout(False)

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
    Friend WithEvents subMenuCandidatos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuFuncionarios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRhParametros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDocumentos As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuVendas As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents subMenuListaNominal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuVendaSessao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuSeguranca As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents subMenuGerirUsuários As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuCopiaDeSeguranca As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuAlterarSenha As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoMenuAntigo As System.Windows.Forms.Button
    Friend WithEvents subMenuProdutos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuClientes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFornecedores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRHCategorias As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRhFuncoes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents submenuRhHorasExtras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRhSubssidios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRhDeslocacoes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeCandidatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeFuncionáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolhaDeSalárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents GerirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabelaDeIRTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuLivroDePontos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuConfiguracoes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoriasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupervisãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalhesDoSistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnosEconómicosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuPaginaInicial As System.Windows.Forms.ToolStripButton
    Friend WithEvents DemostraçãoDoCálculoSalarialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PadrãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TítuloDeVencimentoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstoquesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabelaDePreçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminDeVendasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatórioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatórioToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuContabilidade As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents subMenuContabilidadeGeral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuContabilidadeAnalitica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TesourariaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoTerminarSessao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReiniciar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MostrarEsconderBarraSuperiorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents visualizadorTitulo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents visualizadorMenuLateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuCalculadoraDeIVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaRegisto As System.Windows.Forms.Label
    Friend WithEvents ManutençãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PainelDoProgramadorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
