<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSoAdministrativo01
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSoAdministrativo01))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentro = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataDeHoje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstadoDaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEpEstaConfigurada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNossaCaixaExiste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstadoDaCaixaIngles = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataUltimoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMinhaCaixaExiste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodpeEstadoMinhaCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.legendTituloDaOpcao = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuInicio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuBotaoProcessarSalarios = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuBotaoMenuTesouraria = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoOrdemSaque = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoVoltarB = New System.Windows.Forms.ToolStripButton()
        Me.botaoVoltarBSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoSairB = New System.Windows.Forms.ToolStripButton()
        Me.botaoSairBSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.botaoTerceiros = New System.Windows.Forms.ToolStripDropDownButton()
        Me.botaoClientes2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotasDeCobrançaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerCaixaDeHojeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoVoltarA = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSairA = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoMudarDeUsuario2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoPainelDeControlo = New System.Windows.Forms.ToolStripMenuItem()
        Me.TodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapaDeCandidatosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapaDeFuncionáriosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TesourariaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoRegistoTodos = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministraçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClassesDeGastosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoriasDeGastosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AJUDAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuRegisto = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreOAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoDaAplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.legendaInfoTurno = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
        Me.VendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasÀPagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceitasDeVendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagamentoDeImpostosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostoDeSeloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostoIndustrialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapaDeRecibosEmitidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotasDeCréditoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentro.SuspendLayout()
        Me.contentorSala.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(954, 731)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorGeral)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(954, 694)
        Me.Panel3.TabIndex = 1
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentro)
        Me.contentorGeral.Controls.Add(Me.contentorEsquerda)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(954, 694)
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
        Me.contentorCentro.Size = New System.Drawing.Size(795, 694)
        Me.contentorCentro.TabIndex = 2
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.Color.Transparent
        Me.contentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contentorSala.Controls.Add(Me.rodape4)
        Me.contentorSala.Controls.Add(Me.StatusStrip1)
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 24)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(795, 670)
        Me.contentorSala.TabIndex = 2
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataDeHoje, Me.ToolStripStatusLabel4, Me.rodapeEstadoDaCaixa, Me.ToolStripStatusLabel18, Me.rodapeEpEstaConfigurada})
        Me.rodape4.Location = New System.Drawing.Point(0, 622)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(791, 22)
        Me.rodape4.TabIndex = 43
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
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLabel18.Text = "EpTáConfigurada:"
        '
        'rodapeEpEstaConfigurada
        '
        Me.rodapeEpEstaConfigurada.Name = "rodapeEpEstaConfigurada"
        Me.rodapeEpEstaConfigurada.Size = New System.Drawing.Size(35, 17)
        Me.rodapeEpEstaConfigurada.Text = "Vazio"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel12, Me.rodapeNossaCaixaExiste, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabel10, Me.rodapeEstadoDaCaixaIngles, Me.ToolStripStatusLabel9, Me.ToolStripStatusLabel11, Me.ToolStripStatusLabel13, Me.rodapeDataUltimoDocumento, Me.ToolStripStatusLabel14, Me.ToolStripStatusLabel15, Me.rodapeMinhaCaixaExiste, Me.ToolStripStatusLabel16, Me.rodapeIdMinhaCaixa, Me.ToolStripStatusLabel17, Me.rodapeDataMinhaCaixa, Me.ToolStripStatusLabel19, Me.rodpeEstadoMinhaCaixa})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 644)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(791, 22)
        Me.StatusStrip1.TabIndex = 42
        Me.StatusStrip1.Text = "StatusStrip1"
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
        Me.rodapeNossaCaixaExiste.Size = New System.Drawing.Size(35, 17)
        Me.rodapeNossaCaixaExiste.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel3.Text = " Id:"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel5.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel6.Text = "Data:"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel8.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel8.Text = "Vazio"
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
        Me.rodapeEstadoDaCaixaIngles.Size = New System.Drawing.Size(35, 17)
        Me.rodapeEstadoDaCaixaIngles.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel9.Text = "Estado:"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel11.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel11.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(146, 17)
        Me.ToolStripStatusLabel13.Text = "DataDoUltimoDocumento: "
        '
        'rodapeDataUltimoDocumento
        '
        Me.rodapeDataUltimoDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataUltimoDocumento.Name = "rodapeDataUltimoDocumento"
        Me.rodapeDataUltimoDocumento.Size = New System.Drawing.Size(34, 17)
        Me.rodapeDataUltimoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(85, 17)
        Me.ToolStripStatusLabel14.Text = "MINHA CAIXA:  "
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel15.Text = "Existe:"
        '
        'rodapeMinhaCaixaExiste
        '
        Me.rodapeMinhaCaixaExiste.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMinhaCaixaExiste.Name = "rodapeMinhaCaixaExiste"
        Me.rodapeMinhaCaixaExiste.Size = New System.Drawing.Size(34, 17)
        Me.rodapeMinhaCaixaExiste.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(20, 13)
        Me.ToolStripStatusLabel16.Text = "Id:"
        '
        'rodapeIdMinhaCaixa
        '
        Me.rodapeIdMinhaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdMinhaCaixa.Name = "rodapeIdMinhaCaixa"
        Me.rodapeIdMinhaCaixa.Size = New System.Drawing.Size(34, 13)
        Me.rodapeIdMinhaCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(34, 13)
        Me.ToolStripStatusLabel17.Text = "Data:"
        '
        'rodapeDataMinhaCaixa
        '
        Me.rodapeDataMinhaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataMinhaCaixa.Name = "rodapeDataMinhaCaixa"
        Me.rodapeDataMinhaCaixa.Size = New System.Drawing.Size(34, 13)
        Me.rodapeDataMinhaCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(45, 13)
        Me.ToolStripStatusLabel19.Text = "Estado:"
        '
        'rodpeEstadoMinhaCaixa
        '
        Me.rodpeEstadoMinhaCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodpeEstadoMinhaCaixa.ForeColor = System.Drawing.Color.Red
        Me.rodpeEstadoMinhaCaixa.Name = "rodpeEstadoMinhaCaixa"
        Me.rodpeEstadoMinhaCaixa.Size = New System.Drawing.Size(34, 13)
        Me.rodpeEstadoMinhaCaixa.Text = "Vazio"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.Controls.Add(Me.legendTituloDaOpcao)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(795, 24)
        Me.Panel5.TabIndex = 1
        '
        'legendTituloDaOpcao
        '
        Me.legendTituloDaOpcao.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.legendTituloDaOpcao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendTituloDaOpcao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendTituloDaOpcao.ForeColor = System.Drawing.Color.White
        Me.legendTituloDaOpcao.Location = New System.Drawing.Point(0, 0)
        Me.legendTituloDaOpcao.Name = "legendTituloDaOpcao"
        Me.legendTituloDaOpcao.Size = New System.Drawing.Size(795, 24)
        Me.legendTituloDaOpcao.TabIndex = 0
        Me.legendTituloDaOpcao.Text = "Módulo ADMINISTRAÇÃO"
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
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.menuInicio, Me.ToolStripSeparator4, Me.menuBotaoProcessarSalarios, Me.ToolStripSeparator1, Me.menuBotaoMenuTesouraria, Me.ToolStripSeparator2, Me.botaoOrdemSaque, Me.ToolStripSeparator5, Me.ToolStripButton1, Me.ToolStripSeparator3, Me.botaoTerceiros, Me.botaoSairBSeparador, Me.botaoVoltarB, Me.botaoVoltarBSeparador, Me.botaoSairB})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(99, 694)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(96, 6)
        '
        'menuInicio
        '
        Me.menuInicio.Image = CType(resources.GetObject("menuInicio.Image"), System.Drawing.Image)
        Me.menuInicio.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuInicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuInicio.Name = "menuInicio"
        Me.menuInicio.Size = New System.Drawing.Size(96, 56)
        Me.menuInicio.Text = "Início"
        Me.menuInicio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuInicio.ToolTipText = "Painel de início"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(96, 6)
        '
        'menuBotaoProcessarSalarios
        '
        Me.menuBotaoProcessarSalarios.Image = CType(resources.GetObject("menuBotaoProcessarSalarios.Image"), System.Drawing.Image)
        Me.menuBotaoProcessarSalarios.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuBotaoProcessarSalarios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuBotaoProcessarSalarios.Name = "menuBotaoProcessarSalarios"
        Me.menuBotaoProcessarSalarios.Size = New System.Drawing.Size(96, 56)
        Me.menuBotaoProcessarSalarios.Text = "Orçamento"
        Me.menuBotaoProcessarSalarios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuBotaoProcessarSalarios.ToolTipText = "Processamento salaial"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(96, 6)
        '
        'menuBotaoMenuTesouraria
        '
        Me.menuBotaoMenuTesouraria.Image = CType(resources.GetObject("menuBotaoMenuTesouraria.Image"), System.Drawing.Image)
        Me.menuBotaoMenuTesouraria.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuBotaoMenuTesouraria.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuBotaoMenuTesouraria.Name = "menuBotaoMenuTesouraria"
        Me.menuBotaoMenuTesouraria.Size = New System.Drawing.Size(96, 56)
        Me.menuBotaoMenuTesouraria.Text = "Tesouraria"
        Me.menuBotaoMenuTesouraria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuBotaoMenuTesouraria.ToolTipText = "Processamento salaial"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(96, 6)
        '
        'botaoOrdemSaque
        '
        Me.botaoOrdemSaque.Enabled = False
        Me.botaoOrdemSaque.Image = CType(resources.GetObject("botaoOrdemSaque.Image"), System.Drawing.Image)
        Me.botaoOrdemSaque.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoOrdemSaque.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoOrdemSaque.Name = "botaoOrdemSaque"
        Me.botaoOrdemSaque.Size = New System.Drawing.Size(96, 56)
        Me.botaoOrdemSaque.Text = "Ord. Saque"
        Me.botaoOrdemSaque.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoOrdemSaque.ToolTipText = "Processamento salaial"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(96, 6)
        '
        'botaoVoltarB
        '
        Me.botaoVoltarB.Image = CType(resources.GetObject("botaoVoltarB.Image"), System.Drawing.Image)
        Me.botaoVoltarB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltarB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoVoltarB.Name = "botaoVoltarB"
        Me.botaoVoltarB.Size = New System.Drawing.Size(96, 56)
        Me.botaoVoltarB.Text = "Voltar"
        Me.botaoVoltarB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoVoltarB.ToolTipText = "Voltar para o menu geral"
        '
        'botaoVoltarBSeparador
        '
        Me.botaoVoltarBSeparador.Name = "botaoVoltarBSeparador"
        Me.botaoVoltarBSeparador.Size = New System.Drawing.Size(96, 6)
        Me.botaoVoltarBSeparador.Visible = False
        '
        'botaoSairB
        '
        Me.botaoSairB.Image = CType(resources.GetObject("botaoSairB.Image"), System.Drawing.Image)
        Me.botaoSairB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoSairB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoSairB.Name = "botaoSairB"
        Me.botaoSairB.Size = New System.Drawing.Size(96, 56)
        Me.botaoSairB.Text = "Sair"
        Me.botaoSairB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoSairB.ToolTipText = "Sair do aplicativo"
        '
        'botaoSairBSeparador
        '
        Me.botaoSairBSeparador.Name = "botaoSairBSeparador"
        Me.botaoSairBSeparador.Size = New System.Drawing.Size(96, 6)
        Me.botaoSairBSeparador.Visible = False
        '
        'botaoTerceiros
        '
        Me.botaoTerceiros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoClientes2, Me.NotasDeCobrançaToolStripMenuItem, Me.VerCaixaDeHojeToolStripMenuItem})
        Me.botaoTerceiros.Image = CType(resources.GetObject("botaoTerceiros.Image"), System.Drawing.Image)
        Me.botaoTerceiros.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoTerceiros.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botaoTerceiros.Name = "botaoTerceiros"
        Me.botaoTerceiros.Size = New System.Drawing.Size(96, 56)
        Me.botaoTerceiros.Text = "Opções"
        Me.botaoTerceiros.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoTerceiros.ToolTipText = "Clientes e Fornecedores"
        '
        'botaoClientes2
        '
        Me.botaoClientes2.Image = CType(resources.GetObject("botaoClientes2.Image"), System.Drawing.Image)
        Me.botaoClientes2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoClientes2.Name = "botaoClientes2"
        Me.botaoClientes2.Size = New System.Drawing.Size(232, 30)
        Me.botaoClientes2.Text = "Ver estado saldos"
        Me.botaoClientes2.ToolTipText = "Entrar no painel de Clientes"
        '
        'NotasDeCobrançaToolStripMenuItem
        '
        Me.NotasDeCobrançaToolStripMenuItem.Image = CType(resources.GetObject("NotasDeCobrançaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NotasDeCobrançaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NotasDeCobrançaToolStripMenuItem.Name = "NotasDeCobrançaToolStripMenuItem"
        Me.NotasDeCobrançaToolStripMenuItem.Size = New System.Drawing.Size(232, 30)
        Me.NotasDeCobrançaToolStripMenuItem.Text = "Notas de Cobrança"
        '
        'VerCaixaDeHojeToolStripMenuItem
        '
        Me.VerCaixaDeHojeToolStripMenuItem.Name = "VerCaixaDeHojeToolStripMenuItem"
        Me.VerCaixaDeHojeToolStripMenuItem.Size = New System.Drawing.Size(232, 30)
        Me.VerCaixaDeHojeToolStripMenuItem.Text = "Ver caixa de Hoje"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(954, 37)
        Me.Panel2.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MenuStrip1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(798, 37)
        Me.Panel6.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicaçãoToolStripMenuItem, Me.FiToolStripMenuItem, Me.TodosToolStripMenuItem, Me.AdministraçãoToolStripMenuItem, Me.AJUDAToolStripMenuItem, Me.legendaInfoTurno})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(798, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoVoltarA, Me.botaoSairA, Me.botaoMudarDeUsuario2, Me.botaoPainelDeControlo})
        Me.AplicaçãoToolStripMenuItem.Image = CType(resources.GetObject("AplicaçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AplicaçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AplicaçãoToolStripMenuItem.Name = "AplicaçãoToolStripMenuItem"
        Me.AplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(122, 28)
        Me.AplicaçãoToolStripMenuItem.Text = "Aplicação"
        '
        'botaoVoltarA
        '
        Me.botaoVoltarA.Image = CType(resources.GetObject("botaoVoltarA.Image"), System.Drawing.Image)
        Me.botaoVoltarA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoVoltarA.Name = "botaoVoltarA"
        Me.botaoVoltarA.Size = New System.Drawing.Size(237, 30)
        Me.botaoVoltarA.Text = "Mudar de aplicativo"
        '
        'botaoSairA
        '
        Me.botaoSairA.Image = CType(resources.GetObject("botaoSairA.Image"), System.Drawing.Image)
        Me.botaoSairA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoSairA.Name = "botaoSairA"
        Me.botaoSairA.Size = New System.Drawing.Size(237, 30)
        Me.botaoSairA.Text = "Sair do Aplicativo"
        '
        'botaoMudarDeUsuario2
        '
        Me.botaoMudarDeUsuario2.Image = CType(resources.GetObject("botaoMudarDeUsuario2.Image"), System.Drawing.Image)
        Me.botaoMudarDeUsuario2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoMudarDeUsuario2.Name = "botaoMudarDeUsuario2"
        Me.botaoMudarDeUsuario2.Size = New System.Drawing.Size(237, 30)
        Me.botaoMudarDeUsuario2.Text = "Mudar de usuário"
        '
        'botaoPainelDeControlo
        '
        Me.botaoPainelDeControlo.Image = CType(resources.GetObject("botaoPainelDeControlo.Image"), System.Drawing.Image)
        Me.botaoPainelDeControlo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoPainelDeControlo.Name = "botaoPainelDeControlo"
        Me.botaoPainelDeControlo.Size = New System.Drawing.Size(237, 30)
        Me.botaoPainelDeControlo.Text = "Painel de controlo"
        '
        'TodosToolStripMenuItem
        '
        Me.TodosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RHToolStripMenuItem, Me.TesourariaToolStripMenuItem, Me.VendasToolStripMenuItem})
        Me.TodosToolStripMenuItem.Name = "TodosToolStripMenuItem"
        Me.TodosToolStripMenuItem.Size = New System.Drawing.Size(92, 28)
        Me.TodosToolStripMenuItem.Text = "Relatórios"
        '
        'RHToolStripMenuItem
        '
        Me.RHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MapaDeCandidatosToolStripMenuItem2, Me.MapaDeFuncionáriosToolStripMenuItem2})
        Me.RHToolStripMenuItem.Image = CType(resources.GetObject("RHToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RHToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RHToolStripMenuItem.Name = "RHToolStripMenuItem"
        Me.RHToolStripMenuItem.Size = New System.Drawing.Size(222, 30)
        Me.RHToolStripMenuItem.Text = "Recursos Humanos"
        '
        'MapaDeCandidatosToolStripMenuItem2
        '
        Me.MapaDeCandidatosToolStripMenuItem2.Image = CType(resources.GetObject("MapaDeCandidatosToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.MapaDeCandidatosToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaDeCandidatosToolStripMenuItem2.Name = "MapaDeCandidatosToolStripMenuItem2"
        Me.MapaDeCandidatosToolStripMenuItem2.Size = New System.Drawing.Size(248, 30)
        Me.MapaDeCandidatosToolStripMenuItem2.Text = "Mapa de candidatos"
        '
        'MapaDeFuncionáriosToolStripMenuItem2
        '
        Me.MapaDeFuncionáriosToolStripMenuItem2.Image = CType(resources.GetObject("MapaDeFuncionáriosToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.MapaDeFuncionáriosToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaDeFuncionáriosToolStripMenuItem2.Name = "MapaDeFuncionáriosToolStripMenuItem2"
        Me.MapaDeFuncionáriosToolStripMenuItem2.Size = New System.Drawing.Size(248, 30)
        Me.MapaDeFuncionáriosToolStripMenuItem2.Text = "Mapa de funcionários"
        '
        'TesourariaToolStripMenuItem
        '
        Me.TesourariaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoRegistoTodos})
        Me.TesourariaToolStripMenuItem.Image = CType(resources.GetObject("TesourariaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TesourariaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TesourariaToolStripMenuItem.Name = "TesourariaToolStripMenuItem"
        Me.TesourariaToolStripMenuItem.Size = New System.Drawing.Size(222, 30)
        Me.TesourariaToolStripMenuItem.Text = "Tesouraria"
        '
        'botaoRegistoTodos
        '
        Me.botaoRegistoTodos.Image = CType(resources.GetObject("botaoRegistoTodos.Image"), System.Drawing.Image)
        Me.botaoRegistoTodos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoRegistoTodos.Name = "botaoRegistoTodos"
        Me.botaoRegistoTodos.Size = New System.Drawing.Size(236, 30)
        Me.botaoRegistoTodos.Text = "Receitas e Despesas"
        '
        'AdministraçãoToolStripMenuItem
        '
        Me.AdministraçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClassesDeGastosToolStripMenuItem, Me.CategoriasDeGastosToolStripMenuItem})
        Me.AdministraçãoToolStripMenuItem.Image = CType(resources.GetObject("AdministraçãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdministraçãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AdministraçãoToolStripMenuItem.Name = "AdministraçãoToolStripMenuItem"
        Me.AdministraçãoToolStripMenuItem.Size = New System.Drawing.Size(99, 28)
        Me.AdministraçãoToolStripMenuItem.Text = "Tabelas"
        Me.AdministraçãoToolStripMenuItem.ToolTipText = "Definições rápidas"
        '
        'ClassesDeGastosToolStripMenuItem
        '
        Me.ClassesDeGastosToolStripMenuItem.Name = "ClassesDeGastosToolStripMenuItem"
        Me.ClassesDeGastosToolStripMenuItem.Size = New System.Drawing.Size(237, 24)
        Me.ClassesDeGastosToolStripMenuItem.Text = "Classes de Gastos"
        '
        'CategoriasDeGastosToolStripMenuItem
        '
        Me.CategoriasDeGastosToolStripMenuItem.Name = "CategoriasDeGastosToolStripMenuItem"
        Me.CategoriasDeGastosToolStripMenuItem.Size = New System.Drawing.Size(237, 24)
        Me.CategoriasDeGastosToolStripMenuItem.Text = "Categorias de Gastos"
        '
        'AJUDAToolStripMenuItem
        '
        Me.AJUDAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuRegisto, Me.SobreOAplicativoToolStripMenuItem, Me.ManutençãoToolStripMenuItem})
        Me.AJUDAToolStripMenuItem.Image = CType(resources.GetObject("AJUDAToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AJUDAToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AJUDAToolStripMenuItem.Name = "AJUDAToolStripMenuItem"
        Me.AJUDAToolStripMenuItem.Size = New System.Drawing.Size(88, 28)
        Me.AJUDAToolStripMenuItem.Text = "Ajuda"
        '
        'subMenuRegisto
        '
        Me.subMenuRegisto.Enabled = False
        Me.subMenuRegisto.Image = CType(resources.GetObject("subMenuRegisto.Image"), System.Drawing.Image)
        Me.subMenuRegisto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subMenuRegisto.Name = "subMenuRegisto"
        Me.subMenuRegisto.Size = New System.Drawing.Size(226, 30)
        Me.subMenuRegisto.Text = "Registo do produto"
        '
        'SobreOAplicativoToolStripMenuItem
        '
        Me.SobreOAplicativoToolStripMenuItem.Image = CType(resources.GetObject("SobreOAplicativoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SobreOAplicativoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SobreOAplicativoToolStripMenuItem.Name = "SobreOAplicativoToolStripMenuItem"
        Me.SobreOAplicativoToolStripMenuItem.Size = New System.Drawing.Size(226, 30)
        Me.SobreOAplicativoToolStripMenuItem.Text = "Sobre o aplicativo"
        '
        'ManutençãoToolStripMenuItem
        '
        Me.ManutençãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManutençãoDaAplicaçãoToolStripMenuItem})
        Me.ManutençãoToolStripMenuItem.Name = "ManutençãoToolStripMenuItem"
        Me.ManutençãoToolStripMenuItem.Size = New System.Drawing.Size(226, 30)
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
        Me.legendaInfoTurno.Text = "Meu turno"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.legendaRegisto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(798, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(156, 37)
        Me.Panel4.TabIndex = 1
        '
        'legendaRegisto
        '
        Me.legendaRegisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaRegisto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaRegisto.Location = New System.Drawing.Point(0, 0)
        Me.legendaRegisto.Name = "legendaRegisto"
        Me.legendaRegisto.Size = New System.Drawing.Size(156, 37)
        Me.legendaRegisto.TabIndex = 1
        Me.legendaRegisto.Text = "Registo"
        Me.legendaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VendasToolStripMenuItem
        '
        Me.VendasToolStripMenuItem.Name = "VendasToolStripMenuItem"
        Me.VendasToolStripMenuItem.Size = New System.Drawing.Size(222, 30)
        Me.VendasToolStripMenuItem.Text = "Vendas"
        '
        'FiToolStripMenuItem
        '
        Me.FiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContasÀReceberToolStripMenuItem, Me.ContasÀPagarToolStripMenuItem, Me.ReceitasDeVendasToolStripMenuItem, Me.PagamentoDeImpostosToolStripMenuItem, Me.MapaDeRecibosEmitidosToolStripMenuItem, Me.NotasDeCréditoToolStripMenuItem1})
        Me.FiToolStripMenuItem.Image = CType(resources.GetObject("FiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FiToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FiToolStripMenuItem.Name = "FiToolStripMenuItem"
        Me.FiToolStripMenuItem.Size = New System.Drawing.Size(138, 28)
        Me.FiToolStripMenuItem.Text = "Documentos"
        '
        'ContasÀReceberToolStripMenuItem
        '
        Me.ContasÀReceberToolStripMenuItem.Image = CType(resources.GetObject("ContasÀReceberToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContasÀReceberToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContasÀReceberToolStripMenuItem.Name = "ContasÀReceberToolStripMenuItem"
        Me.ContasÀReceberToolStripMenuItem.Size = New System.Drawing.Size(265, 30)
        Me.ContasÀReceberToolStripMenuItem.Text = "Contas à Receber"
        '
        'ContasÀPagarToolStripMenuItem
        '
        Me.ContasÀPagarToolStripMenuItem.Image = CType(resources.GetObject("ContasÀPagarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContasÀPagarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContasÀPagarToolStripMenuItem.Name = "ContasÀPagarToolStripMenuItem"
        Me.ContasÀPagarToolStripMenuItem.Size = New System.Drawing.Size(265, 30)
        Me.ContasÀPagarToolStripMenuItem.Text = "Contas à Pagar"
        '
        'ReceitasDeVendasToolStripMenuItem
        '
        Me.ReceitasDeVendasToolStripMenuItem.Image = CType(resources.GetObject("ReceitasDeVendasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReceitasDeVendasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReceitasDeVendasToolStripMenuItem.Name = "ReceitasDeVendasToolStripMenuItem"
        Me.ReceitasDeVendasToolStripMenuItem.Size = New System.Drawing.Size(265, 30)
        Me.ReceitasDeVendasToolStripMenuItem.Text = "Receitas de Vendas"
        '
        'PagamentoDeImpostosToolStripMenuItem
        '
        Me.PagamentoDeImpostosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostoDeSeloToolStripMenuItem, Me.ImpostoIndustrialToolStripMenuItem})
        Me.PagamentoDeImpostosToolStripMenuItem.Image = CType(resources.GetObject("PagamentoDeImpostosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PagamentoDeImpostosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PagamentoDeImpostosToolStripMenuItem.Name = "PagamentoDeImpostosToolStripMenuItem"
        Me.PagamentoDeImpostosToolStripMenuItem.Size = New System.Drawing.Size(265, 30)
        Me.PagamentoDeImpostosToolStripMenuItem.Text = "Pagamento de Impostos"
        Me.PagamentoDeImpostosToolStripMenuItem.Visible = False
        '
        'ImpostoDeSeloToolStripMenuItem
        '
        Me.ImpostoDeSeloToolStripMenuItem.Image = CType(resources.GetObject("ImpostoDeSeloToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImpostoDeSeloToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImpostoDeSeloToolStripMenuItem.Name = "ImpostoDeSeloToolStripMenuItem"
        Me.ImpostoDeSeloToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.ImpostoDeSeloToolStripMenuItem.Text = "Imposto de Selo"
        '
        'ImpostoIndustrialToolStripMenuItem
        '
        Me.ImpostoIndustrialToolStripMenuItem.Image = CType(resources.GetObject("ImpostoIndustrialToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImpostoIndustrialToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImpostoIndustrialToolStripMenuItem.Name = "ImpostoIndustrialToolStripMenuItem"
        Me.ImpostoIndustrialToolStripMenuItem.Size = New System.Drawing.Size(214, 30)
        Me.ImpostoIndustrialToolStripMenuItem.Text = "Imposto Industrial"
        '
        'MapaDeRecibosEmitidosToolStripMenuItem
        '
        Me.MapaDeRecibosEmitidosToolStripMenuItem.Image = CType(resources.GetObject("MapaDeRecibosEmitidosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MapaDeRecibosEmitidosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MapaDeRecibosEmitidosToolStripMenuItem.Name = "MapaDeRecibosEmitidosToolStripMenuItem"
        Me.MapaDeRecibosEmitidosToolStripMenuItem.Size = New System.Drawing.Size(265, 30)
        Me.MapaDeRecibosEmitidosToolStripMenuItem.Text = "Recibos emitidos"
        '
        'NotasDeCréditoToolStripMenuItem1
        '
        Me.NotasDeCréditoToolStripMenuItem1.Image = CType(resources.GetObject("NotasDeCréditoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NotasDeCréditoToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NotasDeCréditoToolStripMenuItem1.Name = "NotasDeCréditoToolStripMenuItem1"
        Me.NotasDeCréditoToolStripMenuItem1.Size = New System.Drawing.Size(265, 30)
        Me.NotasDeCréditoToolStripMenuItem1.Text = "Notas de Crédito"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(96, 56)
        Me.ToolStripButton1.Text = "R. MENSAL"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "R. Mensal"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(96, 6)
        '
        'frmMenuSoAdministrativo01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMenuSoAdministrativo01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Administração"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentro.ResumeLayout(False)
        Me.contentorSala.ResumeLayout(False)
        Me.contentorSala.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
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
    Friend WithEvents legendTituloDaOpcao As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuBotaoProcessarSalarios As System.Windows.Forms.ToolStripButton
    Friend WithEvents menuInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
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
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents legendaRegisto As System.Windows.Forms.Label
    Friend WithEvents botaoVoltarBSeparador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoPainelDeControlo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdministraçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSairB As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoSairBSeparador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeCandidatosToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeFuncionáriosToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoOrdemSaque As System.Windows.Forms.ToolStripButton
    Friend WithEvents ManutençãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoDaAplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuBotaoMenuTesouraria As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TesourariaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoRegistoTodos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataDeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoDaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEpEstaConfigurada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNossaCaixaExiste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoDaCaixaIngles As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataUltimoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMinhaCaixaExiste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdMinhaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataMinhaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodpeEstadoMinhaCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoTerceiros As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents botaoClientes2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotasDeCobrançaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaInfoTurno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerCaixaDeHojeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClassesDeGastosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoriasDeGastosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀPagarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceitasDeVendasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PagamentoDeImpostosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostoDeSeloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostoIndustrialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeRecibosEmitidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotasDeCréditoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
End Class
