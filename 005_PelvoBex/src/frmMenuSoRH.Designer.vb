<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSoRH
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSoRH))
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
        Me.menuInicio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoCandidatos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoFuncionarios = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoLivroDePontos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuBotaoProcessarSalarios = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuDocumentos2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MapaDeCandidatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapaDeFuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LivroDePontosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControloDeCargaHoráriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResumoDiárioDeChamadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResumoMensalDoFuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DOcumentosEmitidosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.JustificarFaltasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoVoltarB = New System.Windows.Forms.ToolStripButton()
        Me.botaoVoltarBSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoSairB = New System.Windows.Forms.ToolStripButton()
        Me.botaoSairBSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoVoltarA = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSairA = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciar = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoMudarDeUsuario2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoPainelDeControlo = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestãoDosMódulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDefinicoes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParámetroDeRHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelaDeIRTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoriasDeFuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CargosDeChefiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.GestãoDeSubsídiosGeralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaisOpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentosEmitidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuTabelas = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReciclagem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuSeguranca = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoTrocarMinhaSenha = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoBackUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoGerirUtilizadores = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuPainelDeControlo = New System.Windows.Forms.ToolStripMenuItem()
        Me.SistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoMapaCandidatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoMapaDeFuncionarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuLivroPontos1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoControloDeCagraHoraria1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoResumoDiarioDeChamaa1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoResumoMensalDeChamada1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculadoraDeIRTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssinalOLivroDePontosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DemonstraçãoDoCálculoSalarialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AJUDAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRegisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreOAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpçõesDeManutençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataDeHoje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstadoDaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEpEstaConfigurada = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1272, 900)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 46)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1272, 854)
        Me.Panel3.TabIndex = 1
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1272, 854)
        Me.contentorGeral.TabIndex = 1
        '
        'contentorCentro
        '
        Me.contentorCentro.BackColor = System.Drawing.Color.Transparent
        Me.contentorCentro.Controls.Add(Me.contentorSala)
        Me.contentorCentro.Controls.Add(Me.Panel5)
        Me.contentorCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentro.Location = New System.Drawing.Point(212, 0)
        Me.contentorCentro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.contentorCentro.Name = "contentorCentro"
        Me.contentorCentro.Size = New System.Drawing.Size(1060, 854)
        Me.contentorCentro.TabIndex = 2
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.Color.Transparent
        Me.contentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 30)
        Me.contentorSala.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(1060, 824)
        Me.contentorSala.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.Controls.Add(Me.legendTituloDaOpcao)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1060, 30)
        Me.Panel5.TabIndex = 1
        '
        'legendTituloDaOpcao
        '
        Me.legendTituloDaOpcao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendTituloDaOpcao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendTituloDaOpcao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendTituloDaOpcao.Location = New System.Drawing.Point(0, 0)
        Me.legendTituloDaOpcao.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendTituloDaOpcao.Name = "legendTituloDaOpcao"
        Me.legendTituloDaOpcao.Size = New System.Drawing.Size(1060, 30)
        Me.legendTituloDaOpcao.TabIndex = 0
        Me.legendTituloDaOpcao.Text = "Módulo Gestão de Recursos Humanos"
        Me.legendTituloDaOpcao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorEsquerda
        '
        Me.contentorEsquerda.BackColor = System.Drawing.Color.White
        Me.contentorEsquerda.Controls.Add(Me.menuCompleto)
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(212, 854)
        Me.contentorEsquerda.TabIndex = 1
        '
        'menuCompleto
        '
        Me.menuCompleto.Dock = System.Windows.Forms.DockStyle.Left
        Me.menuCompleto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCompleto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.menuInicio, Me.ToolStripSeparator4, Me.botaoCandidatos, Me.ToolStripSeparator1, Me.botaoFuncionarios, Me.ToolStripSeparator2, Me.botaoLivroDePontos, Me.ToolStripSeparator3, Me.menuBotaoProcessarSalarios, Me.ToolStripSeparator5, Me.menuDocumentos2, Me.ToolStripSeparator7, Me.botaoVoltarB, Me.botaoVoltarBSeparador, Me.botaoSairB, Me.botaoSairBSeparador})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(141, 854)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(138, 6)
        '
        'menuInicio
        '
        Me.menuInicio.Image = CType(resources.GetObject("menuInicio.Image"), System.Drawing.Image)
        Me.menuInicio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuInicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuInicio.Name = "menuInicio"
        Me.menuInicio.Size = New System.Drawing.Size(138, 58)
        Me.menuInicio.Text = "Início"
        Me.menuInicio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuInicio.ToolTipText = "Painel de início"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(138, 6)
        '
        'botaoCandidatos
        '
        Me.botaoCandidatos.Image = CType(resources.GetObject("botaoCandidatos.Image"), System.Drawing.Image)
        Me.botaoCandidatos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoCandidatos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoCandidatos.Name = "botaoCandidatos"
        Me.botaoCandidatos.Size = New System.Drawing.Size(138, 58)
        Me.botaoCandidatos.Text = "Candidatos"
        Me.botaoCandidatos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoCandidatos.ToolTipText = "Painel de candidatos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(138, 6)
        '
        'botaoFuncionarios
        '
        Me.botaoFuncionarios.Image = CType(resources.GetObject("botaoFuncionarios.Image"), System.Drawing.Image)
        Me.botaoFuncionarios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoFuncionarios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoFuncionarios.Name = "botaoFuncionarios"
        Me.botaoFuncionarios.Size = New System.Drawing.Size(138, 58)
        Me.botaoFuncionarios.Text = "Funcionários"
        Me.botaoFuncionarios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoFuncionarios.ToolTipText = "Painel de funcionários"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(138, 6)
        '
        'botaoLivroDePontos
        '
        Me.botaoLivroDePontos.Image = CType(resources.GetObject("botaoLivroDePontos.Image"), System.Drawing.Image)
        Me.botaoLivroDePontos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoLivroDePontos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoLivroDePontos.Name = "botaoLivroDePontos"
        Me.botaoLivroDePontos.Size = New System.Drawing.Size(138, 58)
        Me.botaoLivroDePontos.Text = "Liv. de Pontos"
        Me.botaoLivroDePontos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoLivroDePontos.ToolTipText = "Livro de pontos"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(138, 6)
        '
        'menuBotaoProcessarSalarios
        '
        Me.menuBotaoProcessarSalarios.Image = CType(resources.GetObject("menuBotaoProcessarSalarios.Image"), System.Drawing.Image)
        Me.menuBotaoProcessarSalarios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuBotaoProcessarSalarios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuBotaoProcessarSalarios.Name = "menuBotaoProcessarSalarios"
        Me.menuBotaoProcessarSalarios.Size = New System.Drawing.Size(138, 58)
        Me.menuBotaoProcessarSalarios.Text = "Proc. Salarial"
        Me.menuBotaoProcessarSalarios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuBotaoProcessarSalarios.ToolTipText = "Ir ao painel de Processamento salaial"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(138, 6)
        '
        'menuDocumentos2
        '
        Me.menuDocumentos2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MapaDeCandidatosToolStripMenuItem, Me.MapaDeFuncionáriosToolStripMenuItem, Me.LivroDePontosToolStripMenuItem1, Me.DOcumentosEmitidosToolStripMenuItem1, Me.JustificarFaltasToolStripMenuItem})
        Me.menuDocumentos2.Image = CType(resources.GetObject("menuDocumentos2.Image"), System.Drawing.Image)
        Me.menuDocumentos2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuDocumentos2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuDocumentos2.Name = "menuDocumentos2"
        Me.menuDocumentos2.Size = New System.Drawing.Size(138, 58)
        Me.menuDocumentos2.Text = "Documentos"
        Me.menuDocumentos2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuDocumentos2.ToolTipText = "Menu documentos"
        '
        'MapaDeCandidatosToolStripMenuItem
        '
        Me.MapaDeCandidatosToolStripMenuItem.Image = CType(resources.GetObject("MapaDeCandidatosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MapaDeCandidatosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaDeCandidatosToolStripMenuItem.Name = "MapaDeCandidatosToolStripMenuItem"
        Me.MapaDeCandidatosToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.MapaDeCandidatosToolStripMenuItem.Text = "Mapa de candidatos"
        '
        'MapaDeFuncionáriosToolStripMenuItem
        '
        Me.MapaDeFuncionáriosToolStripMenuItem.Image = CType(resources.GetObject("MapaDeFuncionáriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MapaDeFuncionáriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaDeFuncionáriosToolStripMenuItem.Name = "MapaDeFuncionáriosToolStripMenuItem"
        Me.MapaDeFuncionáriosToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.MapaDeFuncionáriosToolStripMenuItem.Text = "Mapa de funcionários"
        '
        'LivroDePontosToolStripMenuItem1
        '
        Me.LivroDePontosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ControloDeCargaHoráriaToolStripMenuItem, Me.ResumoDiárioDeChamadaToolStripMenuItem, Me.ResumoMensalDoFuncionáriosToolStripMenuItem})
        Me.LivroDePontosToolStripMenuItem1.Image = CType(resources.GetObject("LivroDePontosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LivroDePontosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LivroDePontosToolStripMenuItem1.Name = "LivroDePontosToolStripMenuItem1"
        Me.LivroDePontosToolStripMenuItem1.Size = New System.Drawing.Size(289, 30)
        Me.LivroDePontosToolStripMenuItem1.Text = "Livro de pontos"
        '
        'ControloDeCargaHoráriaToolStripMenuItem
        '
        Me.ControloDeCargaHoráriaToolStripMenuItem.Image = CType(resources.GetObject("ControloDeCargaHoráriaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ControloDeCargaHoráriaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ControloDeCargaHoráriaToolStripMenuItem.Name = "ControloDeCargaHoráriaToolStripMenuItem"
        Me.ControloDeCargaHoráriaToolStripMenuItem.Size = New System.Drawing.Size(367, 30)
        Me.ControloDeCargaHoráriaToolStripMenuItem.Text = "Controlo de carga horária"
        '
        'ResumoDiárioDeChamadaToolStripMenuItem
        '
        Me.ResumoDiárioDeChamadaToolStripMenuItem.Image = CType(resources.GetObject("ResumoDiárioDeChamadaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResumoDiárioDeChamadaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ResumoDiárioDeChamadaToolStripMenuItem.Name = "ResumoDiárioDeChamadaToolStripMenuItem"
        Me.ResumoDiárioDeChamadaToolStripMenuItem.Size = New System.Drawing.Size(367, 30)
        Me.ResumoDiárioDeChamadaToolStripMenuItem.Text = "Resumo diário de chamada"
        '
        'ResumoMensalDoFuncionáriosToolStripMenuItem
        '
        Me.ResumoMensalDoFuncionáriosToolStripMenuItem.Image = CType(resources.GetObject("ResumoMensalDoFuncionáriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResumoMensalDoFuncionáriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ResumoMensalDoFuncionáriosToolStripMenuItem.Name = "ResumoMensalDoFuncionáriosToolStripMenuItem"
        Me.ResumoMensalDoFuncionáriosToolStripMenuItem.Size = New System.Drawing.Size(367, 30)
        Me.ResumoMensalDoFuncionáriosToolStripMenuItem.Text = "Resumo mensal do funcionário"
        '
        'DOcumentosEmitidosToolStripMenuItem1
        '
        Me.DOcumentosEmitidosToolStripMenuItem1.Image = CType(resources.GetObject("DOcumentosEmitidosToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DOcumentosEmitidosToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DOcumentosEmitidosToolStripMenuItem1.Name = "DOcumentosEmitidosToolStripMenuItem1"
        Me.DOcumentosEmitidosToolStripMenuItem1.Size = New System.Drawing.Size(289, 30)
        Me.DOcumentosEmitidosToolStripMenuItem1.Text = "Documentos emitidos"
        '
        'JustificarFaltasToolStripMenuItem
        '
        Me.JustificarFaltasToolStripMenuItem.Name = "JustificarFaltasToolStripMenuItem"
        Me.JustificarFaltasToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.JustificarFaltasToolStripMenuItem.Text = "Justificar Faltas"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(138, 6)
        '
        'botaoVoltarB
        '
        Me.botaoVoltarB.Image = CType(resources.GetObject("botaoVoltarB.Image"), System.Drawing.Image)
        Me.botaoVoltarB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltarB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoVoltarB.Name = "botaoVoltarB"
        Me.botaoVoltarB.Size = New System.Drawing.Size(138, 58)
        Me.botaoVoltarB.Text = "Voltar"
        Me.botaoVoltarB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoVoltarB.ToolTipText = "Voltar para o menu geral"
        '
        'botaoVoltarBSeparador
        '
        Me.botaoVoltarBSeparador.Name = "botaoVoltarBSeparador"
        Me.botaoVoltarBSeparador.Size = New System.Drawing.Size(138, 6)
        Me.botaoVoltarBSeparador.Visible = False
        '
        'botaoSairB
        '
        Me.botaoSairB.Image = CType(resources.GetObject("botaoSairB.Image"), System.Drawing.Image)
        Me.botaoSairB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoSairB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoSairB.Name = "botaoSairB"
        Me.botaoSairB.Size = New System.Drawing.Size(138, 58)
        Me.botaoSairB.Text = "Sair"
        Me.botaoSairB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoSairB.ToolTipText = "Sair do aplicativo"
        '
        'botaoSairBSeparador
        '
        Me.botaoSairBSeparador.Name = "botaoSairBSeparador"
        Me.botaoSairBSeparador.Size = New System.Drawing.Size(138, 6)
        Me.botaoSairBSeparador.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1272, 46)
        Me.Panel2.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MenuStrip1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1064, 46)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.menuDefinicoes, Me.SistemaToolStripMenuItem, Me.UtilitáriosToolStripMenuItem, Me.AJUDAToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1064, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoVoltarA, Me.botaoSairA, Me.botaoReiniciar, Me.botaoMudarDeUsuario2, Me.ToolStripSeparator8, Me.botaoPainelDeControlo, Me.GestãoDosMódulosToolStripMenuItem, Me.FecharCaixaToolStripMenuItem})
        Me.AplicaçãoToolStripMenuItem.Image = CType(resources.GetObject("AplicaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AplicaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AplicaçãoToolStripMenuItem.Name = "AplicaçãoToolStripMenuItem"
        Me.AplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(142, 28)
        Me.AplicaçãoToolStripMenuItem.Text = "Aplicação"
        '
        'botaoVoltarA
        '
        Me.botaoVoltarA.Image = CType(resources.GetObject("botaoVoltarA.Image"), System.Drawing.Image)
        Me.botaoVoltarA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltarA.Name = "botaoVoltarA"
        Me.botaoVoltarA.Size = New System.Drawing.Size(363, 30)
        Me.botaoVoltarA.Text = "Mudar de aplicativo"
        '
        'botaoSairA
        '
        Me.botaoSairA.Image = CType(resources.GetObject("botaoSairA.Image"), System.Drawing.Image)
        Me.botaoSairA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoSairA.Name = "botaoSairA"
        Me.botaoSairA.Size = New System.Drawing.Size(363, 30)
        Me.botaoSairA.Text = "Sair do Aplicativo"
        '
        'botaoReiniciar
        '
        Me.botaoReiniciar.Image = CType(resources.GetObject("botaoReiniciar.Image"), System.Drawing.Image)
        Me.botaoReiniciar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciar.Name = "botaoReiniciar"
        Me.botaoReiniciar.Size = New System.Drawing.Size(363, 30)
        Me.botaoReiniciar.Text = "Reiniciar apliativo"
        '
        'botaoMudarDeUsuario2
        '
        Me.botaoMudarDeUsuario2.Image = CType(resources.GetObject("botaoMudarDeUsuario2.Image"), System.Drawing.Image)
        Me.botaoMudarDeUsuario2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoMudarDeUsuario2.Name = "botaoMudarDeUsuario2"
        Me.botaoMudarDeUsuario2.Size = New System.Drawing.Size(363, 30)
        Me.botaoMudarDeUsuario2.Text = "Mudar de usuário"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(360, 6)
        '
        'botaoPainelDeControlo
        '
        Me.botaoPainelDeControlo.Image = CType(resources.GetObject("botaoPainelDeControlo.Image"), System.Drawing.Image)
        Me.botaoPainelDeControlo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoPainelDeControlo.Name = "botaoPainelDeControlo"
        Me.botaoPainelDeControlo.Size = New System.Drawing.Size(363, 30)
        Me.botaoPainelDeControlo.Text = "Painel de controlo (Completo)"
        '
        'GestãoDosMódulosToolStripMenuItem
        '
        Me.GestãoDosMódulosToolStripMenuItem.Image = CType(resources.GetObject("GestãoDosMódulosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GestãoDosMódulosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GestãoDosMódulosToolStripMenuItem.Name = "GestãoDosMódulosToolStripMenuItem"
        Me.GestãoDosMódulosToolStripMenuItem.Size = New System.Drawing.Size(363, 30)
        Me.GestãoDosMódulosToolStripMenuItem.Text = "Gestão dos módulos"
        '
        'FecharCaixaToolStripMenuItem
        '
        Me.FecharCaixaToolStripMenuItem.Name = "FecharCaixaToolStripMenuItem"
        Me.FecharCaixaToolStripMenuItem.Size = New System.Drawing.Size(363, 30)
        Me.FecharCaixaToolStripMenuItem.Text = "Fechar Caixa"
        '
        'menuDefinicoes
        '
        Me.menuDefinicoes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParámetroDeRHToolStripMenuItem, Me.MaisOpçõesToolStripMenuItem, Me.subMenuTabelas, Me.subMenuSeguranca, Me.subMenuPainelDeControlo})
        Me.menuDefinicoes.Image = CType(resources.GetObject("menuDefinicoes.Image"), System.Drawing.Image)
        Me.menuDefinicoes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuDefinicoes.Name = "menuDefinicoes"
        Me.menuDefinicoes.Size = New System.Drawing.Size(139, 28)
        Me.menuDefinicoes.Text = "Definições"
        '
        'ParámetroDeRHToolStripMenuItem
        '
        Me.ParámetroDeRHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelaDeIRTToolStripMenuItem, Me.CategoriasDeFuncionáriosToolStripMenuItem, Me.CargosDeChefiaToolStripMenuItem, Me.ToolStripSeparator6, Me.GestãoDeSubsídiosGeralToolStripMenuItem, Me.GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem})
        Me.ParámetroDeRHToolStripMenuItem.Name = "ParámetroDeRHToolStripMenuItem"
        Me.ParámetroDeRHToolStripMenuItem.Size = New System.Drawing.Size(253, 30)
        Me.ParámetroDeRHToolStripMenuItem.Text = "Parámetro de RH"
        '
        'TabelaDeIRTToolStripMenuItem
        '
        Me.TabelaDeIRTToolStripMenuItem.Name = "TabelaDeIRTToolStripMenuItem"
        Me.TabelaDeIRTToolStripMenuItem.Size = New System.Drawing.Size(404, 26)
        Me.TabelaDeIRTToolStripMenuItem.Text = "Tabela de IRT"
        '
        'CategoriasDeFuncionáriosToolStripMenuItem
        '
        Me.CategoriasDeFuncionáriosToolStripMenuItem.Name = "CategoriasDeFuncionáriosToolStripMenuItem"
        Me.CategoriasDeFuncionáriosToolStripMenuItem.Size = New System.Drawing.Size(404, 26)
        Me.CategoriasDeFuncionáriosToolStripMenuItem.Text = "Categorias de funcionários"
        '
        'CargosDeChefiaToolStripMenuItem
        '
        Me.CargosDeChefiaToolStripMenuItem.Name = "CargosDeChefiaToolStripMenuItem"
        Me.CargosDeChefiaToolStripMenuItem.Size = New System.Drawing.Size(404, 26)
        Me.CargosDeChefiaToolStripMenuItem.Text = "Cargos de Chefia"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(401, 6)
        '
        'GestãoDeSubsídiosGeralToolStripMenuItem
        '
        Me.GestãoDeSubsídiosGeralToolStripMenuItem.Name = "GestãoDeSubsídiosGeralToolStripMenuItem"
        Me.GestãoDeSubsídiosGeralToolStripMenuItem.Size = New System.Drawing.Size(404, 26)
        Me.GestãoDeSubsídiosGeralToolStripMenuItem.Text = "Gestão de subsídios - Geral"
        '
        'GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem
        '
        Me.GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem.Name = "GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem"
        Me.GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem.Size = New System.Drawing.Size(404, 26)
        Me.GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem.Text = "Gestão de subsídios de deslocação"
        '
        'MaisOpçõesToolStripMenuItem
        '
        Me.MaisOpçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentosEmitidosToolStripMenuItem})
        Me.MaisOpçõesToolStripMenuItem.Image = CType(resources.GetObject("MaisOpçõesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MaisOpçõesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MaisOpçõesToolStripMenuItem.Name = "MaisOpçõesToolStripMenuItem"
        Me.MaisOpçõesToolStripMenuItem.Size = New System.Drawing.Size(253, 30)
        Me.MaisOpçõesToolStripMenuItem.Text = "Mais opções"
        '
        'DocumentosEmitidosToolStripMenuItem
        '
        Me.DocumentosEmitidosToolStripMenuItem.Image = CType(resources.GetObject("DocumentosEmitidosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DocumentosEmitidosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DocumentosEmitidosToolStripMenuItem.Name = "DocumentosEmitidosToolStripMenuItem"
        Me.DocumentosEmitidosToolStripMenuItem.Size = New System.Drawing.Size(284, 30)
        Me.DocumentosEmitidosToolStripMenuItem.Text = "Documentos emitidos"
        '
        'subMenuTabelas
        '
        Me.subMenuTabelas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoReciclagem})
        Me.subMenuTabelas.Image = CType(resources.GetObject("subMenuTabelas.Image"), System.Drawing.Image)
        Me.subMenuTabelas.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuTabelas.Name = "subMenuTabelas"
        Me.subMenuTabelas.Size = New System.Drawing.Size(253, 30)
        Me.subMenuTabelas.Text = "Tabelas"
        '
        'botaoReciclagem
        '
        Me.botaoReciclagem.Image = CType(resources.GetObject("botaoReciclagem.Image"), System.Drawing.Image)
        Me.botaoReciclagem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReciclagem.Name = "botaoReciclagem"
        Me.botaoReciclagem.Size = New System.Drawing.Size(197, 30)
        Me.botaoReciclagem.Text = "Reciclagem"
        '
        'subMenuSeguranca
        '
        Me.subMenuSeguranca.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoTrocarMinhaSenha, Me.botaoBackUp, Me.botaoGerirUtilizadores})
        Me.subMenuSeguranca.Image = CType(resources.GetObject("subMenuSeguranca.Image"), System.Drawing.Image)
        Me.subMenuSeguranca.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuSeguranca.Name = "subMenuSeguranca"
        Me.subMenuSeguranca.Size = New System.Drawing.Size(253, 30)
        Me.subMenuSeguranca.Text = "Segurança"
        '
        'botaoTrocarMinhaSenha
        '
        Me.botaoTrocarMinhaSenha.Image = CType(resources.GetObject("botaoTrocarMinhaSenha.Image"), System.Drawing.Image)
        Me.botaoTrocarMinhaSenha.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoTrocarMinhaSenha.Name = "botaoTrocarMinhaSenha"
        Me.botaoTrocarMinhaSenha.Size = New System.Drawing.Size(290, 30)
        Me.botaoTrocarMinhaSenha.Text = "Trocar minha senha"
        '
        'botaoBackUp
        '
        Me.botaoBackUp.Image = CType(resources.GetObject("botaoBackUp.Image"), System.Drawing.Image)
        Me.botaoBackUp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoBackUp.Name = "botaoBackUp"
        Me.botaoBackUp.Size = New System.Drawing.Size(290, 30)
        Me.botaoBackUp.Text = "Cópia de segurança"
        '
        'botaoGerirUtilizadores
        '
        Me.botaoGerirUtilizadores.Image = CType(resources.GetObject("botaoGerirUtilizadores.Image"), System.Drawing.Image)
        Me.botaoGerirUtilizadores.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoGerirUtilizadores.Name = "botaoGerirUtilizadores"
        Me.botaoGerirUtilizadores.Size = New System.Drawing.Size(290, 30)
        Me.botaoGerirUtilizadores.Text = "Gestão de Utilizadores"
        '
        'subMenuPainelDeControlo
        '
        Me.subMenuPainelDeControlo.Image = CType(resources.GetObject("subMenuPainelDeControlo.Image"), System.Drawing.Image)
        Me.subMenuPainelDeControlo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuPainelDeControlo.Name = "subMenuPainelDeControlo"
        Me.subMenuPainelDeControlo.Size = New System.Drawing.Size(253, 30)
        Me.subMenuPainelDeControlo.Text = "Painel de controlo"
        '
        'SistemaToolStripMenuItem
        '
        Me.SistemaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoMapaCandidatos, Me.botaoMapaDeFuncionarios, Me.subMenuLivroPontos1})
        Me.SistemaToolStripMenuItem.Image = CType(resources.GetObject("SistemaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SistemaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SistemaToolStripMenuItem.Name = "SistemaToolStripMenuItem"
        Me.SistemaToolStripMenuItem.Size = New System.Drawing.Size(163, 28)
        Me.SistemaToolStripMenuItem.Text = "Documentos"
        '
        'botaoMapaCandidatos
        '
        Me.botaoMapaCandidatos.Image = CType(resources.GetObject("botaoMapaCandidatos.Image"), System.Drawing.Image)
        Me.botaoMapaCandidatos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoMapaCandidatos.Name = "botaoMapaCandidatos"
        Me.botaoMapaCandidatos.Size = New System.Drawing.Size(292, 30)
        Me.botaoMapaCandidatos.Text = "Mapa de candidatos"
        '
        'botaoMapaDeFuncionarios
        '
        Me.botaoMapaDeFuncionarios.Image = CType(resources.GetObject("botaoMapaDeFuncionarios.Image"), System.Drawing.Image)
        Me.botaoMapaDeFuncionarios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoMapaDeFuncionarios.Name = "botaoMapaDeFuncionarios"
        Me.botaoMapaDeFuncionarios.Size = New System.Drawing.Size(292, 30)
        Me.botaoMapaDeFuncionarios.Text = "Mapa de Funcionários"
        '
        'subMenuLivroPontos1
        '
        Me.subMenuLivroPontos1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoControloDeCagraHoraria1, Me.botaoResumoDiarioDeChamaa1, Me.botaoResumoMensalDeChamada1})
        Me.subMenuLivroPontos1.Image = CType(resources.GetObject("subMenuLivroPontos1.Image"), System.Drawing.Image)
        Me.subMenuLivroPontos1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuLivroPontos1.Name = "subMenuLivroPontos1"
        Me.subMenuLivroPontos1.Size = New System.Drawing.Size(292, 30)
        Me.subMenuLivroPontos1.Text = "Livro de pontos"
        '
        'botaoControloDeCagraHoraria1
        '
        Me.botaoControloDeCagraHoraria1.Image = CType(resources.GetObject("botaoControloDeCagraHoraria1.Image"), System.Drawing.Image)
        Me.botaoControloDeCagraHoraria1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoControloDeCagraHoraria1.Name = "botaoControloDeCagraHoraria1"
        Me.botaoControloDeCagraHoraria1.Size = New System.Drawing.Size(367, 30)
        Me.botaoControloDeCagraHoraria1.Text = "Controlo de carga horária"
        '
        'botaoResumoDiarioDeChamaa1
        '
        Me.botaoResumoDiarioDeChamaa1.Image = CType(resources.GetObject("botaoResumoDiarioDeChamaa1.Image"), System.Drawing.Image)
        Me.botaoResumoDiarioDeChamaa1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoResumoDiarioDeChamaa1.Name = "botaoResumoDiarioDeChamaa1"
        Me.botaoResumoDiarioDeChamaa1.Size = New System.Drawing.Size(367, 30)
        Me.botaoResumoDiarioDeChamaa1.Text = "Resumo diário de chamada"
        '
        'botaoResumoMensalDeChamada1
        '
        Me.botaoResumoMensalDeChamada1.Image = CType(resources.GetObject("botaoResumoMensalDeChamada1.Image"), System.Drawing.Image)
        Me.botaoResumoMensalDeChamada1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoResumoMensalDeChamada1.Name = "botaoResumoMensalDeChamada1"
        Me.botaoResumoMensalDeChamada1.Size = New System.Drawing.Size(367, 30)
        Me.botaoResumoMensalDeChamada1.Text = "Resumo mensal de Chamadas"
        '
        'UtilitáriosToolStripMenuItem
        '
        Me.UtilitáriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculadoraDeIRTToolStripMenuItem, Me.AssinalOLivroDePontosToolStripMenuItem, Me.DemonstraçãoDoCálculoSalarialToolStripMenuItem})
        Me.UtilitáriosToolStripMenuItem.Image = CType(resources.GetObject("UtilitáriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UtilitáriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitáriosToolStripMenuItem.Name = "UtilitáriosToolStripMenuItem"
        Me.UtilitáriosToolStripMenuItem.Size = New System.Drawing.Size(122, 28)
        Me.UtilitáriosToolStripMenuItem.Text = "Utilitários"
        '
        'CalculadoraDeIRTToolStripMenuItem
        '
        Me.CalculadoraDeIRTToolStripMenuItem.Image = CType(resources.GetObject("CalculadoraDeIRTToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CalculadoraDeIRTToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CalculadoraDeIRTToolStripMenuItem.Name = "CalculadoraDeIRTToolStripMenuItem"
        Me.CalculadoraDeIRTToolStripMenuItem.Size = New System.Drawing.Size(393, 30)
        Me.CalculadoraDeIRTToolStripMenuItem.Text = "Calculadora de IRT"
        '
        'AssinalOLivroDePontosToolStripMenuItem
        '
        Me.AssinalOLivroDePontosToolStripMenuItem.Image = CType(resources.GetObject("AssinalOLivroDePontosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AssinalOLivroDePontosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AssinalOLivroDePontosToolStripMenuItem.Name = "AssinalOLivroDePontosToolStripMenuItem"
        Me.AssinalOLivroDePontosToolStripMenuItem.Size = New System.Drawing.Size(393, 30)
        Me.AssinalOLivroDePontosToolStripMenuItem.Text = "Assinar o livro de pontos"
        '
        'DemonstraçãoDoCálculoSalarialToolStripMenuItem
        '
        Me.DemonstraçãoDoCálculoSalarialToolStripMenuItem.Image = CType(resources.GetObject("DemonstraçãoDoCálculoSalarialToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DemonstraçãoDoCálculoSalarialToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DemonstraçãoDoCálculoSalarialToolStripMenuItem.Name = "DemonstraçãoDoCálculoSalarialToolStripMenuItem"
        Me.DemonstraçãoDoCálculoSalarialToolStripMenuItem.Size = New System.Drawing.Size(393, 30)
        Me.DemonstraçãoDoCálculoSalarialToolStripMenuItem.Text = "Demonstração do cálculo salarial"
        '
        'AJUDAToolStripMenuItem
        '
        Me.AJUDAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuRegisto, Me.SobreOAplicativoToolStripMenuItem, Me.ManutençãoToolStripMenuItem})
        Me.AJUDAToolStripMenuItem.Image = CType(resources.GetObject("AJUDAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AJUDAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AJUDAToolStripMenuItem.Name = "AJUDAToolStripMenuItem"
        Me.AJUDAToolStripMenuItem.Size = New System.Drawing.Size(102, 28)
        Me.AJUDAToolStripMenuItem.Text = "Ajuda"
        '
        'subMenuRegisto
        '
        Me.subMenuRegisto.Image = CType(resources.GetObject("subMenuRegisto.Image"), System.Drawing.Image)
        Me.subMenuRegisto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuRegisto.Name = "subMenuRegisto"
        Me.subMenuRegisto.Size = New System.Drawing.Size(264, 30)
        Me.subMenuRegisto.Text = "Registo do produto"
        '
        'SobreOAplicativoToolStripMenuItem
        '
        Me.SobreOAplicativoToolStripMenuItem.Image = CType(resources.GetObject("SobreOAplicativoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SobreOAplicativoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SobreOAplicativoToolStripMenuItem.Name = "SobreOAplicativoToolStripMenuItem"
        Me.SobreOAplicativoToolStripMenuItem.Size = New System.Drawing.Size(264, 30)
        Me.SobreOAplicativoToolStripMenuItem.Text = "Sobre o aplicativo"
        '
        'ManutençãoToolStripMenuItem
        '
        Me.ManutençãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpçõesDeManutençãoToolStripMenuItem})
        Me.ManutençãoToolStripMenuItem.Name = "ManutençãoToolStripMenuItem"
        Me.ManutençãoToolStripMenuItem.Size = New System.Drawing.Size(264, 30)
        Me.ManutençãoToolStripMenuItem.Text = "Manutenção"
        '
        'OpçõesDeManutençãoToolStripMenuItem
        '
        Me.OpçõesDeManutençãoToolStripMenuItem.Name = "OpçõesDeManutençãoToolStripMenuItem"
        Me.OpçõesDeManutençãoToolStripMenuItem.Size = New System.Drawing.Size(332, 26)
        Me.OpçõesDeManutençãoToolStripMenuItem.Text = "Manutenção da aplicação"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.legendaRegisto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1064, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(208, 46)
        Me.Panel4.TabIndex = 1
        '
        'legendaRegisto
        '
        Me.legendaRegisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaRegisto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaRegisto.Location = New System.Drawing.Point(0, 0)
        Me.legendaRegisto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaRegisto.Name = "legendaRegisto"
        Me.legendaRegisto.Size = New System.Drawing.Size(208, 46)
        Me.legendaRegisto.TabIndex = 1
        Me.legendaRegisto.Text = "Registo"
        Me.legendaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataDeHoje, Me.ToolStripStatusLabel4, Me.rodapeEstadoDaCaixa, Me.ToolStripStatusLabel18, Me.rodapeEpEstaConfigurada})
        Me.rodape4.Location = New System.Drawing.Point(0, 876)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.rodape4.Size = New System.Drawing.Size(1272, 24)
        Me.rodape4.TabIndex = 39
        Me.rodape4.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(48, 19)
        Me.ToolStripStatusLabel1.Text = "Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(45, 19)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(53, 19)
        Me.ToolStripStatusLabel2.Text = "   Data:"
        '
        'rodapeDataDeHoje
        '
        Me.rodapeDataDeHoje.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataDeHoje.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataDeHoje.Name = "rodapeDataDeHoje"
        Me.rodapeDataDeHoje.Size = New System.Drawing.Size(45, 19)
        Me.rodapeDataDeHoje.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(69, 19)
        Me.ToolStripStatusLabel4.Text = "   Estado: "
        '
        'rodapeEstadoDaCaixa
        '
        Me.rodapeEstadoDaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstadoDaCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeEstadoDaCaixa.Name = "rodapeEstadoDaCaixa"
        Me.rodapeEstadoDaCaixa.Size = New System.Drawing.Size(45, 19)
        Me.rodapeEstadoDaCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(116, 19)
        Me.ToolStripStatusLabel18.Text = "EpTáConfigurada:"
        '
        'rodapeEpEstaConfigurada
        '
        Me.rodapeEpEstaConfigurada.Name = "rodapeEpEstaConfigurada"
        Me.rodapeEpEstaConfigurada.Size = New System.Drawing.Size(42, 19)
        Me.rodapeEpEstaConfigurada.Text = "Vazio"
        '
        'frmMenuSoRH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 900)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape4)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmMenuSoRH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN (Módulo Recursos Humanos) - Versão 2.0"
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
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoCandidatos As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoFuncionarios As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoLivroDePontos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuBotaoProcessarSalarios As System.Windows.Forms.ToolStripButton
    Friend WithEvents menuDocumentos2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents menuInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataDeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoDaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoVoltarB As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSairA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoMudarDeUsuario2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoVoltarA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AJUDAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRegisto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreOAplicativoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculadoraDeIRTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssinalOLivroDePontosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DemonstraçãoDoCálculoSalarialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents legendaRegisto As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoVoltarBSeparador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DOcumentosEmitidosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEpEstaConfigurada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoPainelDeControlo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeCandidatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeFuncionáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LivroDePontosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControloDeCargaHoráriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumoDiárioDeChamadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumoMensalDoFuncionáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSairB As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoSairBSeparador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoMapaCandidatos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoMapaDeFuncionarios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuLivroPontos1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoControloDeCagraHoraria1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoResumoDiarioDeChamaa1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoResumoMensalDeChamada1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDefinicoes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuSeguranca As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoTrocarMinhaSenha As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoBackUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoGerirUtilizadores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuTabelas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReciclagem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuPainelDeControlo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParámetroDeRHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabelaDeIRTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoriasDeFuncionáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CargosDeChefiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaisOpçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentosEmitidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GestãoDeSubsídiosGeralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestãoDeSubsídiosDeDeslocaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ManutençãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpçõesDeManutençãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestãoDosMódulosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FecharCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JustificarFaltasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReiniciar As System.Windows.Forms.ToolStripMenuItem
End Class
