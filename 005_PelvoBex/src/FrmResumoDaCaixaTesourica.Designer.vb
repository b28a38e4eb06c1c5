<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmResumoDaCaixaTesourica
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmResumoDaCaixaTesourica))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.contentorDadoFinal = New System.Windows.Forms.GroupBox()
        Me.legendaSaldoDeAmanha = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.BunifuCustomLabel2 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.contentorDadoInicial = New System.Windows.Forms.GroupBox()
        Me.legendaSaldoDeOntem = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.BunifuCustomLabel1 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.contentorDadoGeral = New System.Windows.Forms.GroupBox()
        Me.textoSaidas = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.textoEntradas = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.legendaSaldoDeHoje = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.BunifuCustomLabel3 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.BunifuCustomLabel4 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.texto = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.textoLegendaEstado = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.selectorBanco = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeId = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.botaoAbrirCaixa = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.legendaDataDestaCaixa = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.textoTítulo = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.contentorDadoFinal.SuspendLayout()
        Me.contentorDadoInicial.SuspendLayout()
        Me.contentorDadoGeral.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.panelTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.panelTopo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1111, 672)
        Me.Panel1.TabIndex = 31
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.contentorDadoFinal)
        Me.Panel4.Controls.Add(Me.contentorDadoInicial)
        Me.Panel4.Controls.Add(Me.contentorDadoGeral)
        Me.Panel4.Controls.Add(Me.textoLegendaEstado)
        Me.Panel4.Controls.Add(Me.selectorBanco)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1107, 573)
        Me.Panel4.TabIndex = 2
        '
        'contentorDadoFinal
        '
        Me.contentorDadoFinal.Controls.Add(Me.legendaSaldoDeAmanha)
        Me.contentorDadoFinal.Controls.Add(Me.BunifuCustomLabel2)
        Me.contentorDadoFinal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contentorDadoFinal.Location = New System.Drawing.Point(304, 289)
        Me.contentorDadoFinal.Name = "contentorDadoFinal"
        Me.contentorDadoFinal.Size = New System.Drawing.Size(440, 83)
        Me.contentorDadoFinal.TabIndex = 70
        Me.contentorDadoFinal.TabStop = False
        '
        'legendaSaldoDeAmanha
        '
        Me.legendaSaldoDeAmanha.ActiveBorderThickness = 1
        Me.legendaSaldoDeAmanha.ActiveCornerRadius = 20
        Me.legendaSaldoDeAmanha.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeAmanha.ActiveForecolor = System.Drawing.Color.White
        Me.legendaSaldoDeAmanha.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeAmanha.BackColor = System.Drawing.Color.White
        Me.legendaSaldoDeAmanha.BackgroundImage = CType(resources.GetObject("legendaSaldoDeAmanha.BackgroundImage"), System.Drawing.Image)
        Me.legendaSaldoDeAmanha.ButtonText = "00.000.000.000,00 KZ"
        Me.legendaSaldoDeAmanha.Cursor = System.Windows.Forms.Cursors.Default
        Me.legendaSaldoDeAmanha.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaSaldoDeAmanha.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoDeAmanha.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeAmanha.IdleBorderThickness = 1
        Me.legendaSaldoDeAmanha.IdleCornerRadius = 20
        Me.legendaSaldoDeAmanha.IdleFillColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeAmanha.IdleForecolor = System.Drawing.Color.White
        Me.legendaSaldoDeAmanha.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeAmanha.Location = New System.Drawing.Point(3, 37)
        Me.legendaSaldoDeAmanha.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.legendaSaldoDeAmanha.Name = "legendaSaldoDeAmanha"
        Me.legendaSaldoDeAmanha.Size = New System.Drawing.Size(434, 45)
        Me.legendaSaldoDeAmanha.TabIndex = 69
        Me.legendaSaldoDeAmanha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuCustomLabel2
        '
        Me.BunifuCustomLabel2.BackColor = System.Drawing.Color.Transparent
        Me.BunifuCustomLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.BunifuCustomLabel2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel2.Location = New System.Drawing.Point(3, 19)
        Me.BunifuCustomLabel2.Name = "BunifuCustomLabel2"
        Me.BunifuCustomLabel2.Size = New System.Drawing.Size(434, 18)
        Me.BunifuCustomLabel2.TabIndex = 67
        Me.BunifuCustomLabel2.Text = "Saldo que transita"
        Me.BunifuCustomLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorDadoInicial
        '
        Me.contentorDadoInicial.Controls.Add(Me.legendaSaldoDeOntem)
        Me.contentorDadoInicial.Controls.Add(Me.BunifuCustomLabel1)
        Me.contentorDadoInicial.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contentorDadoInicial.Location = New System.Drawing.Point(306, 40)
        Me.contentorDadoInicial.Name = "contentorDadoInicial"
        Me.contentorDadoInicial.Size = New System.Drawing.Size(438, 79)
        Me.contentorDadoInicial.TabIndex = 69
        Me.contentorDadoInicial.TabStop = False
        '
        'legendaSaldoDeOntem
        '
        Me.legendaSaldoDeOntem.ActiveBorderThickness = 1
        Me.legendaSaldoDeOntem.ActiveCornerRadius = 20
        Me.legendaSaldoDeOntem.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeOntem.ActiveForecolor = System.Drawing.Color.White
        Me.legendaSaldoDeOntem.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeOntem.BackColor = System.Drawing.Color.White
        Me.legendaSaldoDeOntem.BackgroundImage = CType(resources.GetObject("legendaSaldoDeOntem.BackgroundImage"), System.Drawing.Image)
        Me.legendaSaldoDeOntem.ButtonText = "00.000.000.000,00 KZ"
        Me.legendaSaldoDeOntem.Cursor = System.Windows.Forms.Cursors.Default
        Me.legendaSaldoDeOntem.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaSaldoDeOntem.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoDeOntem.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeOntem.IdleBorderThickness = 1
        Me.legendaSaldoDeOntem.IdleCornerRadius = 20
        Me.legendaSaldoDeOntem.IdleFillColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeOntem.IdleForecolor = System.Drawing.Color.White
        Me.legendaSaldoDeOntem.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeOntem.Location = New System.Drawing.Point(3, 34)
        Me.legendaSaldoDeOntem.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.legendaSaldoDeOntem.Name = "legendaSaldoDeOntem"
        Me.legendaSaldoDeOntem.Size = New System.Drawing.Size(432, 43)
        Me.legendaSaldoDeOntem.TabIndex = 58
        Me.legendaSaldoDeOntem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuCustomLabel1
        '
        Me.BunifuCustomLabel1.BackColor = System.Drawing.Color.Transparent
        Me.BunifuCustomLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BunifuCustomLabel1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel1.Location = New System.Drawing.Point(3, 19)
        Me.BunifuCustomLabel1.Name = "BunifuCustomLabel1"
        Me.BunifuCustomLabel1.Size = New System.Drawing.Size(432, 15)
        Me.BunifuCustomLabel1.TabIndex = 57
        Me.BunifuCustomLabel1.Text = "Saldo inicial"
        Me.BunifuCustomLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorDadoGeral
        '
        Me.contentorDadoGeral.Controls.Add(Me.textoSaidas)
        Me.contentorDadoGeral.Controls.Add(Me.textoEntradas)
        Me.contentorDadoGeral.Controls.Add(Me.legendaSaldoDeHoje)
        Me.contentorDadoGeral.Controls.Add(Me.BunifuCustomLabel3)
        Me.contentorDadoGeral.Controls.Add(Me.BunifuCustomLabel4)
        Me.contentorDadoGeral.Controls.Add(Me.texto)
        Me.contentorDadoGeral.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contentorDadoGeral.Location = New System.Drawing.Point(304, 129)
        Me.contentorDadoGeral.Name = "contentorDadoGeral"
        Me.contentorDadoGeral.Size = New System.Drawing.Size(440, 156)
        Me.contentorDadoGeral.TabIndex = 67
        Me.contentorDadoGeral.TabStop = False
        Me.contentorDadoGeral.Text = "Saldo do dia"
        '
        'textoSaidas
        '
        Me.textoSaidas.ActiveBorderThickness = 1
        Me.textoSaidas.ActiveCornerRadius = 20
        Me.textoSaidas.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.textoSaidas.ActiveForecolor = System.Drawing.Color.White
        Me.textoSaidas.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.textoSaidas.BackColor = System.Drawing.Color.White
        Me.textoSaidas.BackgroundImage = CType(resources.GetObject("textoSaidas.BackgroundImage"), System.Drawing.Image)
        Me.textoSaidas.ButtonText = "00.000.000.000,00 KZ"
        Me.textoSaidas.Cursor = System.Windows.Forms.Cursors.Default
        Me.textoSaidas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSaidas.ForeColor = System.Drawing.Color.SeaGreen
        Me.textoSaidas.IdleBorderThickness = 1
        Me.textoSaidas.IdleCornerRadius = 20
        Me.textoSaidas.IdleFillColor = System.Drawing.Color.SeaGreen
        Me.textoSaidas.IdleForecolor = System.Drawing.Color.White
        Me.textoSaidas.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.textoSaidas.Location = New System.Drawing.Point(221, 34)
        Me.textoSaidas.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.textoSaidas.Name = "textoSaidas"
        Me.textoSaidas.Size = New System.Drawing.Size(213, 43)
        Me.textoSaidas.TabIndex = 70
        Me.textoSaidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoEntradas
        '
        Me.textoEntradas.ActiveBorderThickness = 1
        Me.textoEntradas.ActiveCornerRadius = 20
        Me.textoEntradas.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.ActiveForecolor = System.Drawing.Color.White
        Me.textoEntradas.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.BackColor = System.Drawing.Color.White
        Me.textoEntradas.BackgroundImage = CType(resources.GetObject("textoEntradas.BackgroundImage"), System.Drawing.Image)
        Me.textoEntradas.ButtonText = "00.000.000.000,00 KZ"
        Me.textoEntradas.Cursor = System.Windows.Forms.Cursors.Default
        Me.textoEntradas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEntradas.ForeColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.IdleBorderThickness = 1
        Me.textoEntradas.IdleCornerRadius = 20
        Me.textoEntradas.IdleFillColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.IdleForecolor = System.Drawing.Color.White
        Me.textoEntradas.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.Location = New System.Drawing.Point(5, 34)
        Me.textoEntradas.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.textoEntradas.Name = "textoEntradas"
        Me.textoEntradas.Size = New System.Drawing.Size(207, 43)
        Me.textoEntradas.TabIndex = 69
        Me.textoEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaSaldoDeHoje
        '
        Me.legendaSaldoDeHoje.ActiveBorderThickness = 1
        Me.legendaSaldoDeHoje.ActiveCornerRadius = 20
        Me.legendaSaldoDeHoje.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeHoje.ActiveForecolor = System.Drawing.Color.White
        Me.legendaSaldoDeHoje.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeHoje.BackColor = System.Drawing.Color.White
        Me.legendaSaldoDeHoje.BackgroundImage = CType(resources.GetObject("legendaSaldoDeHoje.BackgroundImage"), System.Drawing.Image)
        Me.legendaSaldoDeHoje.ButtonText = "00.000.000.000,00 KZ"
        Me.legendaSaldoDeHoje.Cursor = System.Windows.Forms.Cursors.Default
        Me.legendaSaldoDeHoje.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoDeHoje.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeHoje.IdleBorderThickness = 1
        Me.legendaSaldoDeHoje.IdleCornerRadius = 20
        Me.legendaSaldoDeHoje.IdleFillColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeHoje.IdleForecolor = System.Drawing.Color.White
        Me.legendaSaldoDeHoje.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoDeHoje.Location = New System.Drawing.Point(2, 106)
        Me.legendaSaldoDeHoje.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.legendaSaldoDeHoje.Name = "legendaSaldoDeHoje"
        Me.legendaSaldoDeHoje.Size = New System.Drawing.Size(432, 43)
        Me.legendaSaldoDeHoje.TabIndex = 68
        Me.legendaSaldoDeHoje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuCustomLabel3
        '
        Me.BunifuCustomLabel3.BackColor = System.Drawing.Color.DarkGray
        Me.BunifuCustomLabel3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel3.Location = New System.Drawing.Point(3, 82)
        Me.BunifuCustomLabel3.Name = "BunifuCustomLabel3"
        Me.BunifuCustomLabel3.Size = New System.Drawing.Size(431, 19)
        Me.BunifuCustomLabel3.TabIndex = 67
        Me.BunifuCustomLabel3.Text = "Saldo do dia"
        Me.BunifuCustomLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuCustomLabel4
        '
        Me.BunifuCustomLabel4.BackColor = System.Drawing.Color.DarkGray
        Me.BunifuCustomLabel4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel4.Location = New System.Drawing.Point(218, 13)
        Me.BunifuCustomLabel4.Name = "BunifuCustomLabel4"
        Me.BunifuCustomLabel4.Size = New System.Drawing.Size(216, 17)
        Me.BunifuCustomLabel4.TabIndex = 66
        Me.BunifuCustomLabel4.Text = "CRÉDITO"
        Me.BunifuCustomLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'texto
        '
        Me.texto.BackColor = System.Drawing.Color.DarkGray
        Me.texto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texto.Location = New System.Drawing.Point(5, 13)
        Me.texto.Name = "texto"
        Me.texto.Size = New System.Drawing.Size(207, 17)
        Me.texto.TabIndex = 65
        Me.texto.Text = "DÉBITO"
        Me.texto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoLegendaEstado
        '
        Me.textoLegendaEstado.BackColor = System.Drawing.Color.White
        Me.textoLegendaEstado.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLegendaEstado.Location = New System.Drawing.Point(306, 428)
        Me.textoLegendaEstado.Name = "textoLegendaEstado"
        Me.textoLegendaEstado.Size = New System.Drawing.Size(518, 47)
        Me.textoLegendaEstado.TabIndex = 53
        Me.textoLegendaEstado.Text = "Vazio"
        Me.textoLegendaEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'selectorBanco
        '
        Me.selectorBanco.AutoSize = True
        Me.selectorBanco.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorBanco.Location = New System.Drawing.Point(309, 381)
        Me.selectorBanco.Name = "selectorBanco"
        Me.selectorBanco.Size = New System.Drawing.Size(114, 21)
        Me.selectorBanco.TabIndex = 47
        Me.selectorBanco.Text = "Incluir o Banco"
        Me.selectorBanco.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.rodape4)
        Me.Panel3.Controls.Add(Me.botaoAbrirCaixa)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 598)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1107, 70)
        Me.Panel3.TabIndex = 1
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeId, Me.ToolStripStatusLabel4, Me.rodapeData})
        Me.rodape4.Location = New System.Drawing.Point(0, 48)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(1107, 22)
        Me.rodape4.TabIndex = 56
        Me.rodape4.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel1.Text = "Id: "
        '
        'rodapeId
        '
        Me.rodapeId.Name = "rodapeId"
        Me.rodapeId.Size = New System.Drawing.Size(34, 17)
        Me.rodapeId.Text = "Novo"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel4.Text = "Data: "
        '
        'rodapeData
        '
        Me.rodapeData.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeData.ForeColor = System.Drawing.Color.Green
        Me.rodapeData.Name = "rodapeData"
        Me.rodapeData.Size = New System.Drawing.Size(34, 17)
        Me.rodapeData.Text = "Vazio"
        '
        'botaoAbrirCaixa
        '
        Me.botaoAbrirCaixa.ActiveBorderThickness = 1
        Me.botaoAbrirCaixa.ActiveCornerRadius = 20
        Me.botaoAbrirCaixa.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoAbrirCaixa.ActiveForecolor = System.Drawing.Color.White
        Me.botaoAbrirCaixa.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoAbrirCaixa.BackColor = System.Drawing.Color.White
        Me.botaoAbrirCaixa.BackgroundImage = CType(resources.GetObject("botaoAbrirCaixa.BackgroundImage"), System.Drawing.Image)
        Me.botaoAbrirCaixa.ButtonText = "OK"
        Me.botaoAbrirCaixa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAbrirCaixa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAbrirCaixa.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoAbrirCaixa.IdleBorderThickness = 1
        Me.botaoAbrirCaixa.IdleCornerRadius = 20
        Me.botaoAbrirCaixa.IdleFillColor = System.Drawing.Color.White
        Me.botaoAbrirCaixa.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoAbrirCaixa.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoAbrirCaixa.Location = New System.Drawing.Point(525, 5)
        Me.botaoAbrirCaixa.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.botaoAbrirCaixa.Name = "botaoAbrirCaixa"
        Me.botaoAbrirCaixa.Size = New System.Drawing.Size(90, 40)
        Me.botaoAbrirCaixa.TabIndex = 45
        Me.botaoAbrirCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelTopo
        '
        Me.panelTopo.BackColor = System.Drawing.Color.White
        Me.panelTopo.Controls.Add(Me.legendaDataDestaCaixa)
        Me.panelTopo.Controls.Add(Me.textoTítulo)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(1107, 25)
        Me.panelTopo.TabIndex = 0
        '
        'legendaDataDestaCaixa
        '
        Me.legendaDataDestaCaixa.BackColor = System.Drawing.Color.White
        Me.legendaDataDestaCaixa.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaDataDestaCaixa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataDestaCaixa.Location = New System.Drawing.Point(1006, 0)
        Me.legendaDataDestaCaixa.Name = "legendaDataDestaCaixa"
        Me.legendaDataDestaCaixa.Size = New System.Drawing.Size(101, 25)
        Me.legendaDataDestaCaixa.TabIndex = 55
        Me.legendaDataDestaCaixa.Text = "Data"
        Me.legendaDataDestaCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTítulo
        '
        Me.textoTítulo.BackColor = System.Drawing.Color.White
        Me.textoTítulo.Dock = System.Windows.Forms.DockStyle.Left
        Me.textoTítulo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTítulo.Location = New System.Drawing.Point(0, 0)
        Me.textoTítulo.Name = "textoTítulo"
        Me.textoTítulo.Size = New System.Drawing.Size(339, 25)
        Me.textoTítulo.TabIndex = 54
        Me.textoTítulo.Text = "Título"
        Me.textoTítulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BomA32.png")
        Me.ImageList1.Images.SetKeyName(1, "Informacao32.png")
        '
        'FrmResumoDaCaixaTesourica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1111, 672)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmResumoDaCaixaTesourica"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Fecho de caixa"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.contentorDadoFinal.ResumeLayout(False)
        Me.contentorDadoInicial.ResumeLayout(False)
        Me.contentorDadoGeral.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.panelTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoAbrirCaixa As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents textoLegendaEstado As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents textoTítulo As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents legendaDataDestaCaixa As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents selectorBanco As System.Windows.Forms.CheckBox
    Friend WithEvents contentorDadoFinal As System.Windows.Forms.GroupBox
    Friend WithEvents legendaSaldoDeAmanha As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents BunifuCustomLabel2 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents contentorDadoInicial As System.Windows.Forms.GroupBox
    Friend WithEvents legendaSaldoDeOntem As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents BunifuCustomLabel1 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents contentorDadoGeral As System.Windows.Forms.GroupBox
    Friend WithEvents textoSaidas As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents textoEntradas As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaSaldoDeHoje As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents BunifuCustomLabel3 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents BunifuCustomLabel4 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents texto As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeId As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeData As System.Windows.Forms.ToolStripStatusLabel
End Class
