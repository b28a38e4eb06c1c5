<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuSoGraficos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenuSoGraficos))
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
        Me.legendaTitulo = New System.Windows.Forms.Label()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuTerceiros = New System.Windows.Forms.ToolStripDropDownButton()
        Me.EMQUAISCIDADESSEENCONTRAMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QUETIPOSDECLIENTESTEMOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuRH = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.botaoVoltar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuExposicao = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaRegisto = New System.Windows.Forms.Label()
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
        Me.Panel5.Controls.Add(Me.legendaTitulo)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1065, 32)
        Me.Panel5.TabIndex = 1
        '
        'legendaTitulo
        '
        Me.legendaTitulo.BackColor = System.Drawing.Color.CornflowerBlue
        Me.legendaTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaTitulo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTitulo.ForeColor = System.Drawing.Color.White
        Me.legendaTitulo.Location = New System.Drawing.Point(0, 0)
        Me.legendaTitulo.Name = "legendaTitulo"
        Me.legendaTitulo.Size = New System.Drawing.Size(1065, 32)
        Me.legendaTitulo.TabIndex = 0
        Me.legendaTitulo.Text = "ANÁLISE DE GRÁFICOS"
        Me.legendaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.ToolStripDropDownButton3, Me.ToolStripSeparator13, Me.menuTerceiros, Me.ToolStripSeparator11, Me.menuRH, Me.ToolStripSeparator2})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 0)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(139, 704)
        Me.menuCompleto.TabIndex = 0
        Me.menuCompleto.Text = "ToolStrip1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(136, 6)
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(136, 53)
        Me.ToolStripDropDownButton3.Text = "GERAL"
        Me.ToolStripDropDownButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripDropDownButton3.ToolTipText = "Clientes e Fornecedores"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(136, 6)
        '
        'menuTerceiros
        '
        Me.menuTerceiros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EMQUAISCIDADESSEENCONTRAMToolStripMenuItem, Me.EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem, Me.QUETIPOSDECLIENTESTEMOSToolStripMenuItem})
        Me.menuTerceiros.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuTerceiros.Image = CType(resources.GetObject("menuTerceiros.Image"), System.Drawing.Image)
        Me.menuTerceiros.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuTerceiros.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuTerceiros.Name = "menuTerceiros"
        Me.menuTerceiros.Size = New System.Drawing.Size(136, 53)
        Me.menuTerceiros.Text = "CLIENTES"
        Me.menuTerceiros.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuTerceiros.ToolTipText = "Clientes e Fornecedores"
        '
        'EMQUAISCIDADESSEENCONTRAMToolStripMenuItem
        '
        Me.EMQUAISCIDADESSEENCONTRAMToolStripMenuItem.Name = "EMQUAISCIDADESSEENCONTRAMToolStripMenuItem"
        Me.EMQUAISCIDADESSEENCONTRAMToolStripMenuItem.Size = New System.Drawing.Size(328, 22)
        Me.EMQUAISCIDADESSEENCONTRAMToolStripMenuItem.Text = "EM QUAIS CIDADES SE ENCONTRAM?"
        '
        'EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem
        '
        Me.EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem.Name = "EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem"
        Me.EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem.Size = New System.Drawing.Size(328, 22)
        Me.EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem.Text = "EM QUAIS PROVÍNCIAS SE ENCONTRAM?"
        '
        'QUETIPOSDECLIENTESTEMOSToolStripMenuItem
        '
        Me.QUETIPOSDECLIENTESTEMOSToolStripMenuItem.Name = "QUETIPOSDECLIENTESTEMOSToolStripMenuItem"
        Me.QUETIPOSDECLIENTESTEMOSToolStripMenuItem.Size = New System.Drawing.Size(328, 22)
        Me.QUETIPOSDECLIENTESTEMOSToolStripMenuItem.Text = "QUE TIPOS DE CLIENTES TEMOS?"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(136, 6)
        '
        'menuRH
        '
        Me.menuRH.Image = CType(resources.GetObject("menuRH.Image"), System.Drawing.Image)
        Me.menuRH.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuRH.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuRH.Name = "menuRH"
        Me.menuRH.Size = New System.Drawing.Size(136, 56)
        Me.menuRH.Text = "FORNECEDORES"
        Me.menuRH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.menuRH.ToolTipText = "Ir em Gerir produtos"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(136, 6)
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
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoVoltar, Me.ProdutosToolStripMenuItem3, Me.menuExposicao})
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
        Me.ProdutosToolStripMenuItem3.Image = CType(resources.GetObject("ProdutosToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ProdutosToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProdutosToolStripMenuItem3.Name = "ProdutosToolStripMenuItem3"
        Me.ProdutosToolStripMenuItem3.Size = New System.Drawing.Size(109, 28)
        Me.ProdutosToolStripMenuItem3.Text = "Produtos"
        '
        'menuExposicao
        '
        Me.menuExposicao.Name = "menuExposicao"
        Me.menuExposicao.Size = New System.Drawing.Size(95, 28)
        Me.menuExposicao.Text = "Exposição"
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
        'FrmMenuSoGraficos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1224, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMenuSoGraficos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANÁLISE DE GRÁFICOS"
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentro As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents contentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents menuCompleto As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents botaoVoltar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents menuTerceiros As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents legendaRegisto As System.Windows.Forms.Label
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
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEpEstaConfigurada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents menuRH As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents legendaTitulo As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProdutosToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EMQUAISCIDADESSEENCONTRAMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QUETIPOSDECLIENTESTEMOSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExposicao As System.Windows.Forms.ToolStripMenuItem
End Class
