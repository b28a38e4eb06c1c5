<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMENUPRINCIPAL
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMENUPRINCIPAL))
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.contentorCentralSaida = New System.Windows.Forms.Panel()
        Me.imagemSaida = New System.Windows.Forms.PictureBox()
        Me.botaoSaida = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoHoraSaida = New System.Windows.Forms.Label()
        Me.contentorCentralEntrada = New System.Windows.Forms.Panel()
        Me.imagemEntrada = New System.Windows.Forms.PictureBox()
        Me.botaoEntrada = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoHoraEntrada = New System.Windows.Forms.Label()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.textoNomeCompleto = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatóriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResumoMensalDePresençasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetalhadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerFaltasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrocarMinhaSenhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminarSessãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharOLivroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatórioDiárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetalhadoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MuitoDetalhadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IntervalosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subItemIntervalo = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuTestes = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdicionarIntervaloPadrãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActualizarFormulárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorBaixo = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.legendaVersao = New System.Windows.Forms.Label()
        Me.textoHoraActual = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPagina = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoAssinatura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhIntegrado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeExisteIntervaloAberto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.contentorCentralSaida.SuspendLayout()
        CType(Me.imagemSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorCentralEntrada.SuspendLayout()
        CType(Me.imagemEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorTopo.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.contentorBaixo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorGeral
        '
        Me.contentorGeral.BackColor = System.Drawing.Color.White
        Me.contentorGeral.Controls.Add(Me.contentorCentral)
        Me.contentorGeral.Controls.Add(Me.contentorTopo)
        Me.contentorGeral.Controls.Add(Me.contentorBaixo)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(560, 296)
        Me.contentorGeral.TabIndex = 0
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.contentorCentralSaida)
        Me.contentorCentral.Controls.Add(Me.contentorCentralEntrada)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 57)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(560, 200)
        Me.contentorCentral.TabIndex = 2
        '
        'contentorCentralSaida
        '
        Me.contentorCentralSaida.Controls.Add(Me.imagemSaida)
        Me.contentorCentralSaida.Controls.Add(Me.botaoSaida)
        Me.contentorCentralSaida.Controls.Add(Me.Label2)
        Me.contentorCentralSaida.Controls.Add(Me.textoHoraSaida)
        Me.contentorCentralSaida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentralSaida.Location = New System.Drawing.Point(285, 0)
        Me.contentorCentralSaida.Name = "contentorCentralSaida"
        Me.contentorCentralSaida.Size = New System.Drawing.Size(275, 200)
        Me.contentorCentralSaida.TabIndex = 3
        '
        'imagemSaida
        '
        Me.imagemSaida.Location = New System.Drawing.Point(98, 60)
        Me.imagemSaida.Name = "imagemSaida"
        Me.imagemSaida.Size = New System.Drawing.Size(68, 58)
        Me.imagemSaida.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemSaida.TabIndex = 39
        Me.imagemSaida.TabStop = False
        '
        'botaoSaida
        '
        Me.botaoSaida.ActiveBorderThickness = 1
        Me.botaoSaida.ActiveCornerRadius = 20
        Me.botaoSaida.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSaida.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.BackColor = System.Drawing.Color.White
        Me.botaoSaida.BackgroundImage = CType(resources.GetObject("botaoSaida.BackgroundImage"), System.Drawing.Image)
        Me.botaoSaida.ButtonText = "Assinar Saída"
        Me.botaoSaida.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSaida.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSaida.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.IdleBorderThickness = 1
        Me.botaoSaida.IdleCornerRadius = 20
        Me.botaoSaida.IdleFillColor = System.Drawing.Color.White
        Me.botaoSaida.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.Location = New System.Drawing.Point(43, 125)
        Me.botaoSaida.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoSaida.Name = "botaoSaida"
        Me.botaoSaida.Size = New System.Drawing.Size(176, 45)
        Me.botaoSaida.TabIndex = 38
        Me.botaoSaida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(275, 21)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Hora de Saída"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoHoraSaida
        '
        Me.textoHoraSaida.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraSaida.Location = New System.Drawing.Point(6, 26)
        Me.textoHoraSaida.Name = "textoHoraSaida"
        Me.textoHoraSaida.Size = New System.Drawing.Size(240, 31)
        Me.textoHoraSaida.TabIndex = 2
        Me.textoHoraSaida.Text = "00:00"
        Me.textoHoraSaida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorCentralEntrada
        '
        Me.contentorCentralEntrada.Controls.Add(Me.imagemEntrada)
        Me.contentorCentralEntrada.Controls.Add(Me.botaoEntrada)
        Me.contentorCentralEntrada.Controls.Add(Me.Label1)
        Me.contentorCentralEntrada.Controls.Add(Me.textoHoraEntrada)
        Me.contentorCentralEntrada.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorCentralEntrada.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralEntrada.Name = "contentorCentralEntrada"
        Me.contentorCentralEntrada.Size = New System.Drawing.Size(285, 200)
        Me.contentorCentralEntrada.TabIndex = 2
        '
        'imagemEntrada
        '
        Me.imagemEntrada.Location = New System.Drawing.Point(111, 60)
        Me.imagemEntrada.Name = "imagemEntrada"
        Me.imagemEntrada.Size = New System.Drawing.Size(68, 58)
        Me.imagemEntrada.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemEntrada.TabIndex = 38
        Me.imagemEntrada.TabStop = False
        '
        'botaoEntrada
        '
        Me.botaoEntrada.ActiveBorderThickness = 1
        Me.botaoEntrada.ActiveCornerRadius = 20
        Me.botaoEntrada.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.ActiveForecolor = System.Drawing.Color.White
        Me.botaoEntrada.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.BackColor = System.Drawing.Color.White
        Me.botaoEntrada.BackgroundImage = CType(resources.GetObject("botaoEntrada.BackgroundImage"), System.Drawing.Image)
        Me.botaoEntrada.ButtonText = "Assinar Entrada"
        Me.botaoEntrada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEntrada.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEntrada.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.IdleBorderThickness = 1
        Me.botaoEntrada.IdleCornerRadius = 20
        Me.botaoEntrada.IdleFillColor = System.Drawing.Color.White
        Me.botaoEntrada.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.Location = New System.Drawing.Point(59, 125)
        Me.botaoEntrada.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoEntrada.Name = "botaoEntrada"
        Me.botaoEntrada.Size = New System.Drawing.Size(179, 45)
        Me.botaoEntrada.TabIndex = 37
        Me.botaoEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(285, 21)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Hora de entrada"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoHoraEntrada
        '
        Me.textoHoraEntrada.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraEntrada.Location = New System.Drawing.Point(27, 26)
        Me.textoHoraEntrada.Name = "textoHoraEntrada"
        Me.textoHoraEntrada.Size = New System.Drawing.Size(234, 31)
        Me.textoHoraEntrada.TabIndex = 1
        Me.textoHoraEntrada.Text = "00:00"
        Me.textoHoraEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorTopo
        '
        Me.contentorTopo.Controls.Add(Me.textoNomeCompleto)
        Me.contentorTopo.Controls.Add(Me.MenuStrip1)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(560, 57)
        Me.contentorTopo.TabIndex = 1
        '
        'textoNomeCompleto
        '
        Me.textoNomeCompleto.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.textoNomeCompleto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeCompleto.Location = New System.Drawing.Point(0, 36)
        Me.textoNomeCompleto.Name = "textoNomeCompleto"
        Me.textoNomeCompleto.Size = New System.Drawing.Size(560, 21)
        Me.textoNomeCompleto.TabIndex = 0
        Me.textoNomeCompleto.Text = "Título do livro"
        Me.textoNomeCompleto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpçõesToolStripMenuItem, Me.IntervalosToolStripMenuItem, Me.AjudaToolStripMenuItem, Me.menuTestes})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(560, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpçõesToolStripMenuItem
        '
        Me.OpçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelatórioDiárioToolStripMenuItem, Me.RelatóriosToolStripMenuItem, Me.VerFaltasToolStripMenuItem, Me.TrocarMinhaSenhaToolStripMenuItem, Me.TerminarSessãoToolStripMenuItem, Me.FecharOLivroToolStripMenuItem})
        Me.OpçõesToolStripMenuItem.Image = CType(resources.GetObject("OpçõesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpçõesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpçõesToolStripMenuItem.Name = "OpçõesToolStripMenuItem"
        Me.OpçõesToolStripMenuItem.Size = New System.Drawing.Size(104, 28)
        Me.OpçõesToolStripMenuItem.Text = "Opções"
        '
        'RelatóriosToolStripMenuItem
        '
        Me.RelatóriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResumoMensalDePresençasToolStripMenuItem, Me.DetalhadoToolStripMenuItem})
        Me.RelatóriosToolStripMenuItem.Image = CType(resources.GetObject("RelatóriosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RelatóriosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RelatóriosToolStripMenuItem.Name = "RelatóriosToolStripMenuItem"
        Me.RelatóriosToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.RelatóriosToolStripMenuItem.Text = "Relatório Mensal"
        '
        'ResumoMensalDePresençasToolStripMenuItem
        '
        Me.ResumoMensalDePresençasToolStripMenuItem.Image = CType(resources.GetObject("ResumoMensalDePresençasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResumoMensalDePresençasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ResumoMensalDePresençasToolStripMenuItem.Name = "ResumoMensalDePresençasToolStripMenuItem"
        Me.ResumoMensalDePresençasToolStripMenuItem.Size = New System.Drawing.Size(164, 30)
        Me.ResumoMensalDePresençasToolStripMenuItem.Text = "Simples"
        '
        'DetalhadoToolStripMenuItem
        '
        Me.DetalhadoToolStripMenuItem.Name = "DetalhadoToolStripMenuItem"
        Me.DetalhadoToolStripMenuItem.Size = New System.Drawing.Size(164, 30)
        Me.DetalhadoToolStripMenuItem.Text = "Detalhado"
        '
        'VerFaltasToolStripMenuItem
        '
        Me.VerFaltasToolStripMenuItem.Image = CType(resources.GetObject("VerFaltasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerFaltasToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerFaltasToolStripMenuItem.Name = "VerFaltasToolStripMenuItem"
        Me.VerFaltasToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.VerFaltasToolStripMenuItem.Text = "Ver Faltas"
        '
        'TrocarMinhaSenhaToolStripMenuItem
        '
        Me.TrocarMinhaSenhaToolStripMenuItem.Image = CType(resources.GetObject("TrocarMinhaSenhaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TrocarMinhaSenhaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TrocarMinhaSenhaToolStripMenuItem.Name = "TrocarMinhaSenhaToolStripMenuItem"
        Me.TrocarMinhaSenhaToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.TrocarMinhaSenhaToolStripMenuItem.Text = "Trocar minha senha"
        '
        'TerminarSessãoToolStripMenuItem
        '
        Me.TerminarSessãoToolStripMenuItem.Image = CType(resources.GetObject("TerminarSessãoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerminarSessãoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TerminarSessãoToolStripMenuItem.Name = "TerminarSessãoToolStripMenuItem"
        Me.TerminarSessãoToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.TerminarSessãoToolStripMenuItem.Text = "Terminar Sessão"
        Me.TerminarSessãoToolStripMenuItem.Visible = False
        '
        'FecharOLivroToolStripMenuItem
        '
        Me.FecharOLivroToolStripMenuItem.Image = CType(resources.GetObject("FecharOLivroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FecharOLivroToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FecharOLivroToolStripMenuItem.Name = "FecharOLivroToolStripMenuItem"
        Me.FecharOLivroToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.FecharOLivroToolStripMenuItem.Text = "Sair do Aplicativo"
        '
        'RelatórioDiárioToolStripMenuItem
        '
        Me.RelatórioDiárioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimplesToolStripMenuItem, Me.DetalhadoToolStripMenuItem1, Me.MuitoDetalhadoToolStripMenuItem})
        Me.RelatórioDiárioToolStripMenuItem.Name = "RelatórioDiárioToolStripMenuItem"
        Me.RelatórioDiárioToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.RelatórioDiárioToolStripMenuItem.Text = "Relatório Diário"
        '
        'SimplesToolStripMenuItem
        '
        Me.SimplesToolStripMenuItem.Name = "SimplesToolStripMenuItem"
        Me.SimplesToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.SimplesToolStripMenuItem.Text = "Simples"
        '
        'DetalhadoToolStripMenuItem1
        '
        Me.DetalhadoToolStripMenuItem1.Name = "DetalhadoToolStripMenuItem1"
        Me.DetalhadoToolStripMenuItem1.Size = New System.Drawing.Size(202, 24)
        Me.DetalhadoToolStripMenuItem1.Text = "Detalhado"
        '
        'MuitoDetalhadoToolStripMenuItem
        '
        Me.MuitoDetalhadoToolStripMenuItem.Name = "MuitoDetalhadoToolStripMenuItem"
        Me.MuitoDetalhadoToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.MuitoDetalhadoToolStripMenuItem.Text = "Muito Detalhado"
        '
        'IntervalosToolStripMenuItem
        '
        Me.IntervalosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subItemIntervalo})
        Me.IntervalosToolStripMenuItem.Image = CType(resources.GetObject("IntervalosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IntervalosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.IntervalosToolStripMenuItem.Name = "IntervalosToolStripMenuItem"
        Me.IntervalosToolStripMenuItem.Size = New System.Drawing.Size(118, 28)
        Me.IntervalosToolStripMenuItem.Text = "Intervalos"
        '
        'subItemIntervalo
        '
        Me.subItemIntervalo.Image = CType(resources.GetObject("subItemIntervalo.Image"), System.Drawing.Image)
        Me.subItemIntervalo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.subItemIntervalo.Name = "subItemIntervalo"
        Me.subItemIntervalo.Size = New System.Drawing.Size(217, 30)
        Me.subItemIntervalo.Text = "Iniciar um itervalo"
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SobreToolStripMenuItem})
        Me.AjudaToolStripMenuItem.Image = CType(resources.GetObject("AjudaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AjudaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.Size = New System.Drawing.Size(88, 28)
        Me.AjudaToolStripMenuItem.Text = "Ajuda"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.Image = CType(resources.GetObject("SobreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SobreToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(128, 30)
        Me.SobreToolStripMenuItem.Text = "Sobre"
        '
        'menuTestes
        '
        Me.menuTestes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdicionarIntervaloPadrãoToolStripMenuItem, Me.ActualizarFormulárioToolStripMenuItem})
        Me.menuTestes.Name = "menuTestes"
        Me.menuTestes.Size = New System.Drawing.Size(138, 28)
        Me.menuTestes.Text = "Exposição/Teste"
        '
        'AdicionarIntervaloPadrãoToolStripMenuItem
        '
        Me.AdicionarIntervaloPadrãoToolStripMenuItem.Name = "AdicionarIntervaloPadrãoToolStripMenuItem"
        Me.AdicionarIntervaloPadrãoToolStripMenuItem.Size = New System.Drawing.Size(279, 24)
        Me.AdicionarIntervaloPadrãoToolStripMenuItem.Text = "Adicionar Intervalo padrão"
        '
        'ActualizarFormulárioToolStripMenuItem
        '
        Me.ActualizarFormulárioToolStripMenuItem.Name = "ActualizarFormulárioToolStripMenuItem"
        Me.ActualizarFormulárioToolStripMenuItem.Size = New System.Drawing.Size(279, 24)
        Me.ActualizarFormulárioToolStripMenuItem.Text = "Actualizar Formulário"
        '
        'contentorBaixo
        '
        Me.contentorBaixo.BackColor = System.Drawing.Color.White
        Me.contentorBaixo.Controls.Add(Me.Panel1)
        Me.contentorBaixo.Controls.Add(Me.textoHoraActual)
        Me.contentorBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorBaixo.Location = New System.Drawing.Point(0, 257)
        Me.contentorBaixo.Name = "contentorBaixo"
        Me.contentorBaixo.Size = New System.Drawing.Size(560, 39)
        Me.contentorBaixo.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.legendaVersao)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(116, 39)
        Me.Panel1.TabIndex = 3
        '
        'legendaVersao
        '
        Me.legendaVersao.Dock = System.Windows.Forms.DockStyle.Left
        Me.legendaVersao.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaVersao.ForeColor = System.Drawing.Color.Red
        Me.legendaVersao.Location = New System.Drawing.Point(0, 0)
        Me.legendaVersao.Name = "legendaVersao"
        Me.legendaVersao.Size = New System.Drawing.Size(123, 39)
        Me.legendaVersao.TabIndex = 3
        Me.legendaVersao.Text = "Label1"
        Me.legendaVersao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoHoraActual
        '
        Me.textoHoraActual.Dock = System.Windows.Forms.DockStyle.Right
        Me.textoHoraActual.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraActual.Location = New System.Drawing.Point(157, 0)
        Me.textoHoraActual.Name = "textoHoraActual"
        Me.textoHoraActual.Size = New System.Drawing.Size(403, 39)
        Me.textoHoraActual.TabIndex = 2
        Me.textoHoraActual.Text = "Label1"
        Me.textoHoraActual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel2, Me.rodapeCodigoPagina, Me.ToolStripStatusLabel3, Me.rodapeCodigoAssinatura, Me.ToolStripStatusLabel4, Me.rodapeEhIntegrado, Me.ToolStripStatusLabel5, Me.rodapeExisteIntervaloAberto})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 274)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1147, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(118, 17)
        Me.ToolStripStatusLabel1.Text = "Codigo Funcionário: "
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(110, 17)
        Me.ToolStripStatusLabel2.Text = " Côdigo da página: "
        '
        'rodapeCodigoPagina
        '
        Me.rodapeCodigoPagina.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPagina.Name = "rodapeCodigoPagina"
        Me.rodapeCodigoPagina.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoPagina.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel3.Text = "Cód. Ass: "
        '
        'rodapeCodigoAssinatura
        '
        Me.rodapeCodigoAssinatura.Name = "rodapeCodigoAssinatura"
        Me.rodapeCodigoAssinatura.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoAssinatura.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel4.Text = "Está integrado: "
        '
        'rodapeEhIntegrado
        '
        Me.rodapeEhIntegrado.Name = "rodapeEhIntegrado"
        Me.rodapeEhIntegrado.Size = New System.Drawing.Size(33, 17)
        Me.rodapeEhIntegrado.Text = "False"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel5.Text = "Int. Aberto: "
        '
        'rodapeExisteIntervaloAberto
        '
        Me.rodapeExisteIntervaloAberto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeExisteIntervaloAberto.ForeColor = System.Drawing.Color.Red
        Me.rodapeExisteIntervaloAberto.Name = "rodapeExisteIntervaloAberto"
        Me.rodapeExisteIntervaloAberto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeExisteIntervaloAberto.Text = "Vazio"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BomVerdeA32.png")
        Me.ImageList1.Images.SetKeyName(1, "AjudaF32.png")
        '
        'FrmMENUPRINCIPAL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 296)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.contentorGeral)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMENUPRINCIPAL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ASSINANDO O LIVRO DE PONTOS"
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentralSaida.ResumeLayout(False)
        CType(Me.imagemSaida, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorCentralEntrada.ResumeLayout(False)
        CType(Me.imagemEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorTopo.ResumeLayout(False)
        Me.contentorTopo.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.contentorBaixo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentral As System.Windows.Forms.Panel
    Friend WithEvents contentorTopo As System.Windows.Forms.Panel
    Friend WithEvents contentorBaixo As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralSaida As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralEntrada As System.Windows.Forms.Panel
    Friend WithEvents textoNomeCompleto As System.Windows.Forms.Label
    Friend WithEvents textoHoraSaida As System.Windows.Forms.Label
    Friend WithEvents textoHoraEntrada As System.Windows.Forms.Label
    Friend WithEvents textoHoraActual As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPagina As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoSaida As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoEntrada As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoAssinatura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents imagemSaida As System.Windows.Forms.PictureBox
    Friend WithEvents imagemEntrada As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FecharOLivroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TrocarMinhaSenhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaVersao As System.Windows.Forms.Label
    Friend WithEvents VerFaltasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerminarSessãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhIntegrado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents IntervalosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExisteIntervaloAberto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents menuTestes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdicionarIntervaloPadrãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subItemIntervalo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualizarFormulárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumoMensalDePresençasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalhadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatórioDiárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimplesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalhadoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuitoDetalhadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
