<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSoServicos23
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSoServicos23))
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
        Me.legendaTituloMenu = New System.Windows.Forms.Panel()
        Me.legendaCabecalho = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoInicio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoVendas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoFacturasProForma = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoProdutos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuClientes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuFornecedores = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoVoltar = New System.Windows.Forms.ToolStripButton()
        Me.botaoVoltarSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MudarDeUtilizadorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OMeuTurnoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbrirOMeuTurnoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharOMeuTurnoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoQuantoRecebiHoje = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestãoDosMódulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlterarMinhaSenhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CópiaDeSegurançaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PainelDeControloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelaDePreçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiçosPrestadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FacturasEmitidasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacturasEmitidasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrçamentosEmitidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AvançadoAdministradorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.AJUDAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRegisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreOAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculadoraDeIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoDoAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExposicao = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExposicaoUtilizadores = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerPrivilégiosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.legendaInfoTurno = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
        Me.TodosDocumentosDeFacturaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.Panel1.Size = New System.Drawing.Size(1224, 733)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1224, 696)
        Me.Panel3.TabIndex = 1
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(1224, 696)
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
        Me.contentorCentro.Size = New System.Drawing.Size(1065, 696)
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
        Me.contentorSala.Size = New System.Drawing.Size(1065, 668)
        Me.contentorSala.TabIndex = 2
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel12, Me.rodapeNossaCaixaExiste, Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataDeHoje, Me.ToolStripStatusLabel10, Me.rodapeEstadoDaCaixaIngles, Me.ToolStripStatusLabel4, Me.rodapeEstadoDaCaixa, Me.ToolStripStatusLabel3, Me.rodapeDataUltimoDocumento, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel11, Me.rodapeMinhaCaixaExiste, Me.ToolStripStatusLabel6, Me.rodapeIdMinhaCaixa, Me.ToolStripStatusLabel9, Me.rodapeDataMinhaCaixa, Me.ToolStripStatusLabel8, Me.rodpeEstadoMinhaCaixa})
        Me.rodape4.Location = New System.Drawing.Point(0, 620)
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
        Me.rodapeAccess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel15, Me.rodapeNomeFuncionario, Me.ToolStripStatusLabel16, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel18, Me.rodapeEpEstaConfigurada, Me.ToolStripStatusLabel13, Me.rodapeNomeDeUsuario})
        Me.rodapeAccess.Location = New System.Drawing.Point(0, 642)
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
        Me.legendaCabecalho.Text = "MENU INICIAL"
        Me.legendaCabecalho.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorEsquerda
        '
        Me.contentorEsquerda.BackColor = System.Drawing.Color.White
        Me.contentorEsquerda.Controls.Add(Me.menuCompleto)
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(159, 696)
        Me.contentorEsquerda.TabIndex = 1
        '
        'menuCompleto
        '
        Me.menuCompleto.Dock = System.Windows.Forms.DockStyle.Left
        Me.menuCompleto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuCompleto.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.botaoInicio, Me.ToolStripSeparator9, Me.botaoVendas, Me.ToolStripSeparator4, Me.botaoFacturasProForma, Me.ToolStripSeparator12, Me.botaoProdutos, Me.ToolStripSeparator5, Me.menuClientes, Me.ToolStripSeparator1, Me.menuFornecedores, Me.ToolStripSeparator11, Me.botaoVoltar, Me.botaoVoltarSeparador})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(130, 696)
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
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(127, 6)
        Me.ToolStripSeparator9.Visible = False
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
        Me.botaoFacturasProForma.Text = "ORÇAMENTOS"
        Me.botaoFacturasProForma.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoFacturasProForma.ToolTipText = "Ir para facturas pró-formas"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(127, 6)
        '
        'botaoProdutos
        '
        Me.botaoProdutos.Image = CType(resources.GetObject("botaoProdutos.Image"), System.Drawing.Image)
        Me.botaoProdutos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoProdutos.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.botaoProdutos.Name = "botaoProdutos"
        Me.botaoProdutos.Size = New System.Drawing.Size(127, 56)
        Me.botaoProdutos.Text = "SERVIÇOS"
        Me.botaoProdutos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoProdutos.ToolTipText = "Ir em Gerir produtos"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(127, 6)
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
        Me.menuClientes.ToolTipText = "Ver notas de crédito emitidas"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'menuFornecedores
        '
        Me.menuFornecedores.Image = CType(resources.GetObject("menuFornecedores.Image"), System.Drawing.Image)
        Me.menuFornecedores.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuFornecedores.ImageTransparentColor = System.Drawing.Color.Yellow
        Me.menuFornecedores.Name = "menuFornecedores"
        Me.menuFornecedores.Size = New System.Drawing.Size(127, 56)
        Me.menuFornecedores.Text = "FORNECEDORES"
        Me.menuFornecedores.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuFornecedores.ToolTipText = "Ver notas de crédito emitidas"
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
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.SistemaToolStripMenuItem, Me.AJUDAToolStripMenuItem, Me.menuExposicao, Me.ToolStripMenuItem1, Me.legendaInfoTurno})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1038, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoReiniciar2, Me.botaoSair, Me.botaoReiniciar, Me.MudarDeUtilizadorToolStripMenuItem, Me.ToolStripSeparator3, Me.OMeuTurnoToolStripMenuItem1, Me.GestãoDosMódulosToolStripMenuItem, Me.PainelDeControloToolStripMenuItem})
        Me.AplicaçãoToolStripMenuItem.Image = CType(resources.GetObject("AplicaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AplicaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AplicaçãoToolStripMenuItem.Name = "AplicaçãoToolStripMenuItem"
        Me.AplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(136, 28)
        Me.AplicaçãoToolStripMenuItem.Text = "APLICAÇÃO"
        '
        'botaoReiniciar2
        '
        Me.botaoReiniciar2.Image = CType(resources.GetObject("botaoReiniciar2.Image"), System.Drawing.Image)
        Me.botaoReiniciar2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciar2.Name = "botaoReiniciar2"
        Me.botaoReiniciar2.Size = New System.Drawing.Size(237, 30)
        Me.botaoReiniciar2.Text = "Mudar de aplicativo"
        '
        'botaoSair
        '
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(237, 30)
        Me.botaoSair.Text = "Sair do Aplicativo"
        '
        'botaoReiniciar
        '
        Me.botaoReiniciar.Image = CType(resources.GetObject("botaoReiniciar.Image"), System.Drawing.Image)
        Me.botaoReiniciar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoReiniciar.Name = "botaoReiniciar"
        Me.botaoReiniciar.Size = New System.Drawing.Size(237, 30)
        Me.botaoReiniciar.Text = "Reiniciar aplicação"
        '
        'MudarDeUtilizadorToolStripMenuItem
        '
        Me.MudarDeUtilizadorToolStripMenuItem.Image = CType(resources.GetObject("MudarDeUtilizadorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MudarDeUtilizadorToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MudarDeUtilizadorToolStripMenuItem.Name = "MudarDeUtilizadorToolStripMenuItem"
        Me.MudarDeUtilizadorToolStripMenuItem.Size = New System.Drawing.Size(237, 30)
        Me.MudarDeUtilizadorToolStripMenuItem.Text = "Mudar de Utilizador"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(234, 6)
        '
        'OMeuTurnoToolStripMenuItem1
        '
        Me.OMeuTurnoToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbrirOMeuTurnoToolStripMenuItem1, Me.FecharOMeuTurnoToolStripMenuItem1, Me.botaoQuantoRecebiHoje})
        Me.OMeuTurnoToolStripMenuItem1.Image = CType(resources.GetObject("OMeuTurnoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OMeuTurnoToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OMeuTurnoToolStripMenuItem1.Name = "OMeuTurnoToolStripMenuItem1"
        Me.OMeuTurnoToolStripMenuItem1.Size = New System.Drawing.Size(237, 30)
        Me.OMeuTurnoToolStripMenuItem1.Text = "O Meu Turno"
        '
        'AbrirOMeuTurnoToolStripMenuItem1
        '
        Me.AbrirOMeuTurnoToolStripMenuItem1.Image = CType(resources.GetObject("AbrirOMeuTurnoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AbrirOMeuTurnoToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AbrirOMeuTurnoToolStripMenuItem1.Name = "AbrirOMeuTurnoToolStripMenuItem1"
        Me.AbrirOMeuTurnoToolStripMenuItem1.Size = New System.Drawing.Size(258, 30)
        Me.AbrirOMeuTurnoToolStripMenuItem1.Text = "Abrir o meu turno"
        '
        'FecharOMeuTurnoToolStripMenuItem1
        '
        Me.FecharOMeuTurnoToolStripMenuItem1.Image = CType(resources.GetObject("FecharOMeuTurnoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.FecharOMeuTurnoToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FecharOMeuTurnoToolStripMenuItem1.Name = "FecharOMeuTurnoToolStripMenuItem1"
        Me.FecharOMeuTurnoToolStripMenuItem1.Size = New System.Drawing.Size(258, 30)
        Me.FecharOMeuTurnoToolStripMenuItem1.Text = "Fechar o meu turno"
        '
        'botaoQuantoRecebiHoje
        '
        Me.botaoQuantoRecebiHoje.Image = CType(resources.GetObject("botaoQuantoRecebiHoje.Image"), System.Drawing.Image)
        Me.botaoQuantoRecebiHoje.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoQuantoRecebiHoje.Name = "botaoQuantoRecebiHoje"
        Me.botaoQuantoRecebiHoje.Size = New System.Drawing.Size(258, 30)
        Me.botaoQuantoRecebiHoje.Text = "Quanto eu Recebi Hoje"
        '
        'GestãoDosMódulosToolStripMenuItem
        '
        Me.GestãoDosMódulosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlterarMinhaSenhaToolStripMenuItem, Me.CópiaDeSegurançaToolStripMenuItem})
        Me.GestãoDosMódulosToolStripMenuItem.Image = CType(resources.GetObject("GestãoDosMódulosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GestãoDosMódulosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GestãoDosMódulosToolStripMenuItem.Name = "GestãoDosMódulosToolStripMenuItem"
        Me.GestãoDosMódulosToolStripMenuItem.Size = New System.Drawing.Size(237, 30)
        Me.GestãoDosMódulosToolStripMenuItem.Text = "Segurança"
        '
        'AlterarMinhaSenhaToolStripMenuItem
        '
        Me.AlterarMinhaSenhaToolStripMenuItem.Name = "AlterarMinhaSenhaToolStripMenuItem"
        Me.AlterarMinhaSenhaToolStripMenuItem.Size = New System.Drawing.Size(230, 24)
        Me.AlterarMinhaSenhaToolStripMenuItem.Text = "Alterar minha senha"
        '
        'CópiaDeSegurançaToolStripMenuItem
        '
        Me.CópiaDeSegurançaToolStripMenuItem.Name = "CópiaDeSegurançaToolStripMenuItem"
        Me.CópiaDeSegurançaToolStripMenuItem.Size = New System.Drawing.Size(230, 24)
        Me.CópiaDeSegurançaToolStripMenuItem.Text = "Cópia de segurança"
        '
        'PainelDeControloToolStripMenuItem
        '
        Me.PainelDeControloToolStripMenuItem.Image = CType(resources.GetObject("PainelDeControloToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PainelDeControloToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PainelDeControloToolStripMenuItem.Name = "PainelDeControloToolStripMenuItem"
        Me.PainelDeControloToolStripMenuItem.Size = New System.Drawing.Size(237, 30)
        Me.PainelDeControloToolStripMenuItem.Text = "Painel de controlo"
        '
        'SistemaToolStripMenuItem
        '
        Me.SistemaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProdutosToolStripMenuItem, Me.ToolStripSeparator2, Me.FacturasEmitidasToolStripMenuItem, Me.ToolStripSeparator6, Me.AvançadoAdministradorToolStripMenuItem, Me.ToolStripSeparator7})
        Me.SistemaToolStripMenuItem.Image = CType(resources.GetObject("SistemaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SistemaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SistemaToolStripMenuItem.Name = "SistemaToolStripMenuItem"
        Me.SistemaToolStripMenuItem.Size = New System.Drawing.Size(132, 28)
        Me.SistemaToolStripMenuItem.Text = "RELATÓRIOS"
        '
        'ProdutosToolStripMenuItem
        '
        Me.ProdutosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelaDePreçosToolStripMenuItem, Me.ServiçosPrestadosToolStripMenuItem})
        Me.ProdutosToolStripMenuItem.Image = CType(resources.GetObject("ProdutosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ProdutosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosToolStripMenuItem.Name = "ProdutosToolStripMenuItem"
        Me.ProdutosToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.ProdutosToolStripMenuItem.Text = "Serviços"
        '
        'TabelaDePreçosToolStripMenuItem
        '
        Me.TabelaDePreçosToolStripMenuItem.Image = CType(resources.GetObject("TabelaDePreçosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TabelaDePreçosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TabelaDePreçosToolStripMenuItem.Name = "TabelaDePreçosToolStripMenuItem"
        Me.TabelaDePreçosToolStripMenuItem.Size = New System.Drawing.Size(292, 30)
        Me.TabelaDePreçosToolStripMenuItem.Text = "Tabela de Preços"
        '
        'ServiçosPrestadosToolStripMenuItem
        '
        Me.ServiçosPrestadosToolStripMenuItem.Image = CType(resources.GetObject("ServiçosPrestadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ServiçosPrestadosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ServiçosPrestadosToolStripMenuItem.Name = "ServiçosPrestadosToolStripMenuItem"
        Me.ServiçosPrestadosToolStripMenuItem.Size = New System.Drawing.Size(292, 30)
        Me.ServiçosPrestadosToolStripMenuItem.Text = "Mapa de Serviços vendidos"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(277, 6)
        '
        'FacturasEmitidasToolStripMenuItem
        '
        Me.FacturasEmitidasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FacturasEmitidasToolStripMenuItem1, Me.OrçamentosEmitidosToolStripMenuItem, Me.TodosDocumentosDeFacturaçãoToolStripMenuItem})
        Me.FacturasEmitidasToolStripMenuItem.Image = CType(resources.GetObject("FacturasEmitidasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FacturasEmitidasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FacturasEmitidasToolStripMenuItem.Name = "FacturasEmitidasToolStripMenuItem"
        Me.FacturasEmitidasToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.FacturasEmitidasToolStripMenuItem.Text = "Documentos de Venda"
        '
        'FacturasEmitidasToolStripMenuItem1
        '
        Me.FacturasEmitidasToolStripMenuItem1.Name = "FacturasEmitidasToolStripMenuItem1"
        Me.FacturasEmitidasToolStripMenuItem1.Size = New System.Drawing.Size(327, 24)
        Me.FacturasEmitidasToolStripMenuItem1.Text = "Facturas emitidas"
        '
        'OrçamentosEmitidosToolStripMenuItem
        '
        Me.OrçamentosEmitidosToolStripMenuItem.Name = "OrçamentosEmitidosToolStripMenuItem"
        Me.OrçamentosEmitidosToolStripMenuItem.Size = New System.Drawing.Size(327, 24)
        Me.OrçamentosEmitidosToolStripMenuItem.Text = "Orçamentos emitidos (Pró-formas)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(277, 6)
        '
        'AvançadoAdministradorToolStripMenuItem
        '
        Me.AvançadoAdministradorToolStripMenuItem.Image = CType(resources.GetObject("AvançadoAdministradorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AvançadoAdministradorToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AvançadoAdministradorToolStripMenuItem.Name = "AvançadoAdministradorToolStripMenuItem"
        Me.AvançadoAdministradorToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.AvançadoAdministradorToolStripMenuItem.Text = "Avançado (Administrador)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(277, 6)
        '
        'AJUDAToolStripMenuItem
        '
        Me.AJUDAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuRegisto, Me.SobreOAplicativoToolStripMenuItem, Me.CalculadoraDeIVAToolStripMenuItem, Me.ManutençãoDoAplicativoToolStripMenuItem})
        Me.AJUDAToolStripMenuItem.Image = CType(resources.GetObject("AJUDAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AJUDAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AJUDAToolStripMenuItem.Name = "AJUDAToolStripMenuItem"
        Me.AJUDAToolStripMenuItem.Size = New System.Drawing.Size(96, 28)
        Me.AJUDAToolStripMenuItem.Text = "AJUDA"
        '
        'subMenuRegisto
        '
        Me.subMenuRegisto.Image = CType(resources.GetObject("subMenuRegisto.Image"), System.Drawing.Image)
        Me.subMenuRegisto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuRegisto.Name = "subMenuRegisto"
        Me.subMenuRegisto.Size = New System.Drawing.Size(285, 30)
        Me.subMenuRegisto.Text = "Registo do produto"
        '
        'SobreOAplicativoToolStripMenuItem
        '
        Me.SobreOAplicativoToolStripMenuItem.Image = CType(resources.GetObject("SobreOAplicativoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SobreOAplicativoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SobreOAplicativoToolStripMenuItem.Name = "SobreOAplicativoToolStripMenuItem"
        Me.SobreOAplicativoToolStripMenuItem.Size = New System.Drawing.Size(285, 30)
        Me.SobreOAplicativoToolStripMenuItem.Text = "Sobre o aplicativo"
        '
        'CalculadoraDeIVAToolStripMenuItem
        '
        Me.CalculadoraDeIVAToolStripMenuItem.Image = CType(resources.GetObject("CalculadoraDeIVAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CalculadoraDeIVAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CalculadoraDeIVAToolStripMenuItem.Name = "CalculadoraDeIVAToolStripMenuItem"
        Me.CalculadoraDeIVAToolStripMenuItem.Size = New System.Drawing.Size(285, 30)
        Me.CalculadoraDeIVAToolStripMenuItem.Text = "Calculadora de IVA"
        '
        'ManutençãoDoAplicativoToolStripMenuItem
        '
        Me.ManutençãoDoAplicativoToolStripMenuItem.Image = CType(resources.GetObject("ManutençãoDoAplicativoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManutençãoDoAplicativoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ManutençãoDoAplicativoToolStripMenuItem.Name = "ManutençãoDoAplicativoToolStripMenuItem"
        Me.ManutençãoDoAplicativoToolStripMenuItem.Size = New System.Drawing.Size(285, 30)
        Me.ManutençãoDoAplicativoToolStripMenuItem.Text = "Manutenção do aplicativo"
        '
        'menuExposicao
        '
        Me.menuExposicao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExposicaoUtilizadores, Me.VerPrivilégiosToolStripMenuItem})
        Me.menuExposicao.Name = "menuExposicao"
        Me.menuExposicao.Size = New System.Drawing.Size(95, 28)
        Me.menuExposicao.Text = "Exposição"
        '
        'ExposicaoUtilizadores
        '
        Me.ExposicaoUtilizadores.Name = "ExposicaoUtilizadores"
        Me.ExposicaoUtilizadores.Size = New System.Drawing.Size(181, 24)
        Me.ExposicaoUtilizadores.Text = "Utilizadores"
        '
        'VerPrivilégiosToolStripMenuItem
        '
        Me.VerPrivilégiosToolStripMenuItem.Name = "VerPrivilégiosToolStripMenuItem"
        Me.VerPrivilégiosToolStripMenuItem.Size = New System.Drawing.Size(181, 24)
        Me.VerPrivilégiosToolStripMenuItem.Text = "Ver privilégios"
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
        'TodosDocumentosDeFacturaçãoToolStripMenuItem
        '
        Me.TodosDocumentosDeFacturaçãoToolStripMenuItem.Name = "TodosDocumentosDeFacturaçãoToolStripMenuItem"
        Me.TodosDocumentosDeFacturaçãoToolStripMenuItem.Size = New System.Drawing.Size(327, 24)
        Me.TodosDocumentosDeFacturaçãoToolStripMenuItem.Text = "Todos documentos de facturação"
        '
        'frmMenuSoServicos23
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 733)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMenuSoServicos23"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO-GESTÃO (Módulo PS - Geral) - Versão 5.0.0"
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentro As System.Windows.Forms.Panel
    Friend WithEvents legendaTituloMenu As System.Windows.Forms.Panel
    Friend WithEvents contentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents menuCompleto As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoVendas As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoProdutos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoVoltar As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoVoltarSeparador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReiniciar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AJUDAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreOAplicativoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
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
    Friend WithEvents rodapeAccess As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEpEstaConfigurada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoFacturasProForma As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PainelDeControloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaRegisto As System.Windows.Forms.Label
    Friend WithEvents legendaCabecalho As System.Windows.Forms.Label
    Friend WithEvents menuExposicao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExposicaoUtilizadores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeDeUsuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MudarDeUtilizadorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuRegisto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacturasEmitidasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestãoDosMódulosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OMeuTurnoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbrirOMeuTurnoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FecharOMeuTurnoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerPrivilégiosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaInfoTurno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculadoraDeIVAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoDoAplicativoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlterarMinhaSenhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CópiaDeSegurançaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuClientes As System.Windows.Forms.ToolStripButton
    Friend WithEvents menuFornecedores As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AvançadoAdministradorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabelaDePreçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiçosPrestadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacturasEmitidasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrçamentosEmitidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReiniciar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoQuantoRecebiHoje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TodosDocumentosDeFacturaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
