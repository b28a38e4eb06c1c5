<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000TESTE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F000TESTE))
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.contentorCentralSaida = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BunifuThinButton21 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.contentorCentralEntrada = New System.Windows.Forms.Panel()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.textoNomeCompleto = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerResumoMensalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrocarMinhaSenhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharOLivroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerFaltasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrirDiárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.contentorCentralSaida.SuspendLayout()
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
        Me.contentorGeral.Size = New System.Drawing.Size(1209, 566)
        Me.contentorGeral.TabIndex = 0
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.contentorCentralSaida)
        Me.contentorCentral.Controls.Add(Me.contentorCentralEntrada)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 57)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(1209, 487)
        Me.contentorCentral.TabIndex = 2
        '
        'contentorCentralSaida
        '
        Me.contentorCentralSaida.Controls.Add(Me.Button7)
        Me.contentorCentralSaida.Controls.Add(Me.Label2)
        Me.contentorCentralSaida.Controls.Add(Me.Button6)
        Me.contentorCentralSaida.Controls.Add(Me.Label1)
        Me.contentorCentralSaida.Controls.Add(Me.Button5)
        Me.contentorCentralSaida.Controls.Add(Me.Button4)
        Me.contentorCentralSaida.Controls.Add(Me.Button3)
        Me.contentorCentralSaida.Controls.Add(Me.Button2)
        Me.contentorCentralSaida.Controls.Add(Me.Button1)
        Me.contentorCentralSaida.Controls.Add(Me.BunifuThinButton21)
        Me.contentorCentralSaida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentralSaida.Location = New System.Drawing.Point(131, 0)
        Me.contentorCentralSaida.Name = "contentorCentralSaida"
        Me.contentorCentralSaida.Size = New System.Drawing.Size(1078, 487)
        Me.contentorCentralSaida.TabIndex = 3
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(616, 256)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(294, 32)
        Me.Button7.TabIndex = 48
        Me.Button7.Text = "Mensal - Modelo 2"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(616, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(294, 33)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "RELATÓRIOS MENSAIS"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(616, 218)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(294, 32)
        Me.Button6.TabIndex = 46
        Me.Button6.Text = "Mensal - Modelo 1"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(194, 195)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(294, 33)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "RELATÓRIOS DIÁRIOS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(194, 308)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(294, 32)
        Me.Button5.TabIndex = 44
        Me.Button5.Text = "Diário - Modelo 3"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(194, 269)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(294, 33)
        Me.Button4.TabIndex = 43
        Me.Button4.Text = "Diário - Modelo 2"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(616, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(309, 43)
        Me.Button3.TabIndex = 42
        Me.Button3.Text = "Tirar intervalo"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(194, 231)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(294, 32)
        Me.Button2.TabIndex = 41
        Me.Button2.Text = "Diário - Modelo 1"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(420, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(309, 43)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "Cambiar servidor"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BunifuThinButton21
        '
        Me.BunifuThinButton21.ActiveBorderThickness = 1
        Me.BunifuThinButton21.ActiveCornerRadius = 20
        Me.BunifuThinButton21.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.ActiveForecolor = System.Drawing.Color.White
        Me.BunifuThinButton21.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.BackColor = System.Drawing.Color.White
        Me.BunifuThinButton21.BackgroundImage = CType(resources.GetObject("BunifuThinButton21.BackgroundImage"), System.Drawing.Image)
        Me.BunifuThinButton21.ButtonText = "Assinar Saída"
        Me.BunifuThinButton21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuThinButton21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuThinButton21.ForeColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.IdleBorderThickness = 1
        Me.BunifuThinButton21.IdleCornerRadius = 20
        Me.BunifuThinButton21.IdleFillColor = System.Drawing.Color.White
        Me.BunifuThinButton21.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.Location = New System.Drawing.Point(396, 40)
        Me.BunifuThinButton21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BunifuThinButton21.Name = "BunifuThinButton21"
        Me.BunifuThinButton21.Size = New System.Drawing.Size(176, 45)
        Me.BunifuThinButton21.TabIndex = 39
        Me.BunifuThinButton21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorCentralEntrada
        '
        Me.contentorCentralEntrada.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorCentralEntrada.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralEntrada.Name = "contentorCentralEntrada"
        Me.contentorCentralEntrada.Size = New System.Drawing.Size(131, 487)
        Me.contentorCentralEntrada.TabIndex = 2
        '
        'contentorTopo
        '
        Me.contentorTopo.Controls.Add(Me.textoNomeCompleto)
        Me.contentorTopo.Controls.Add(Me.MenuStrip1)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(1209, 57)
        Me.contentorTopo.TabIndex = 1
        '
        'textoNomeCompleto
        '
        Me.textoNomeCompleto.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.textoNomeCompleto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeCompleto.Location = New System.Drawing.Point(0, 36)
        Me.textoNomeCompleto.Name = "textoNomeCompleto"
        Me.textoNomeCompleto.Size = New System.Drawing.Size(1209, 21)
        Me.textoNomeCompleto.TabIndex = 0
        Me.textoNomeCompleto.Text = "Título do livro"
        Me.textoNomeCompleto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpçõesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1209, 32)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpçõesToolStripMenuItem
        '
        Me.OpçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerResumoMensalToolStripMenuItem, Me.TrocarMinhaSenhaToolStripMenuItem, Me.FecharOLivroToolStripMenuItem, Me.VerFaltasToolStripMenuItem, Me.BrirDiárioToolStripMenuItem})
        Me.OpçõesToolStripMenuItem.Image = CType(resources.GetObject("OpçõesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpçõesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpçõesToolStripMenuItem.Name = "OpçõesToolStripMenuItem"
        Me.OpçõesToolStripMenuItem.Size = New System.Drawing.Size(104, 28)
        Me.OpçõesToolStripMenuItem.Text = "Opções"
        '
        'VerResumoMensalToolStripMenuItem
        '
        Me.VerResumoMensalToolStripMenuItem.Image = CType(resources.GetObject("VerResumoMensalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerResumoMensalToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerResumoMensalToolStripMenuItem.Name = "VerResumoMensalToolStripMenuItem"
        Me.VerResumoMensalToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.VerResumoMensalToolStripMenuItem.Text = "Ver resumo mensal"
        '
        'TrocarMinhaSenhaToolStripMenuItem
        '
        Me.TrocarMinhaSenhaToolStripMenuItem.Image = CType(resources.GetObject("TrocarMinhaSenhaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TrocarMinhaSenhaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TrocarMinhaSenhaToolStripMenuItem.Name = "TrocarMinhaSenhaToolStripMenuItem"
        Me.TrocarMinhaSenhaToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.TrocarMinhaSenhaToolStripMenuItem.Text = "Trocar minha senha"
        '
        'FecharOLivroToolStripMenuItem
        '
        Me.FecharOLivroToolStripMenuItem.Image = CType(resources.GetObject("FecharOLivroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FecharOLivroToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FecharOLivroToolStripMenuItem.Name = "FecharOLivroToolStripMenuItem"
        Me.FecharOLivroToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.FecharOLivroToolStripMenuItem.Text = "Sair"
        '
        'VerFaltasToolStripMenuItem
        '
        Me.VerFaltasToolStripMenuItem.Name = "VerFaltasToolStripMenuItem"
        Me.VerFaltasToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.VerFaltasToolStripMenuItem.Text = "Ver Faltas"
        '
        'BrirDiárioToolStripMenuItem
        '
        Me.BrirDiárioToolStripMenuItem.Name = "BrirDiárioToolStripMenuItem"
        Me.BrirDiárioToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.BrirDiárioToolStripMenuItem.Text = "Brir Diário"
        '
        'contentorBaixo
        '
        Me.contentorBaixo.BackColor = System.Drawing.Color.White
        Me.contentorBaixo.Controls.Add(Me.Panel1)
        Me.contentorBaixo.Controls.Add(Me.textoHoraActual)
        Me.contentorBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorBaixo.Location = New System.Drawing.Point(0, 544)
        Me.contentorBaixo.Name = "contentorBaixo"
        Me.contentorBaixo.Size = New System.Drawing.Size(1209, 22)
        Me.contentorBaixo.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.legendaVersao)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(161, 22)
        Me.Panel1.TabIndex = 3
        '
        'legendaVersao
        '
        Me.legendaVersao.Dock = System.Windows.Forms.DockStyle.Left
        Me.legendaVersao.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaVersao.ForeColor = System.Drawing.Color.Red
        Me.legendaVersao.Location = New System.Drawing.Point(0, 0)
        Me.legendaVersao.Name = "legendaVersao"
        Me.legendaVersao.Size = New System.Drawing.Size(142, 22)
        Me.legendaVersao.TabIndex = 3
        Me.legendaVersao.Text = "Label1"
        Me.legendaVersao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoHoraActual
        '
        Me.textoHoraActual.Dock = System.Windows.Forms.DockStyle.Right
        Me.textoHoraActual.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraActual.Location = New System.Drawing.Point(914, 0)
        Me.textoHoraActual.Name = "textoHoraActual"
        Me.textoHoraActual.Size = New System.Drawing.Size(295, 22)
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
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel2, Me.rodapeCodigoPagina, Me.ToolStripStatusLabel3, Me.rodapeCodigoAssinatura, Me.ToolStripStatusLabel4, Me.rodapeEhIntegrado})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1209, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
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
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCodigoFuncionario.Text = "0"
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
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BomVerdeA32.png")
        Me.ImageList1.Images.SetKeyName(1, "AjudaF32.png")
        '
        'F000TESTE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1209, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.contentorGeral)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "F000TESTE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ASSINANDO O LIVRO DE PONTOS"
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentralSaida.ResumeLayout(False)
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
    Friend WithEvents textoHoraActual As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPagina As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoAssinatura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FecharOLivroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerResumoMensalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TrocarMinhaSenhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaVersao As System.Windows.Forms.Label
    Friend WithEvents VerFaltasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BunifuThinButton21 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents BrirDiárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhIntegrado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
