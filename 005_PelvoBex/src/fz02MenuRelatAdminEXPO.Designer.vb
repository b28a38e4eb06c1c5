<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fz02MenuRelatAdminEXPO
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fz02MenuRelatAdminEXPO))
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.contentorPrincipal = New System.Windows.Forms.Panel()
        Me.panelPrincipal = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BunifuThinButton22 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.selectorMostrarIvamento = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.BunifuThinButton21 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.botaoVisualizar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.radioInternoResumido = New System.Windows.Forms.RadioButton()
        Me.radioInternoDetalhado = New System.Windows.Forms.RadioButton()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.comboNomes = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboTempo = New System.Windows.Forms.ComboBox()
        Me.textoAno2 = New System.Windows.Forms.ComboBox()
        Me.textoMes2 = New System.Windows.Forms.ComboBox()
        Me.textoDia2 = New System.Windows.Forms.ComboBox()
        Me.legendaData2 = New System.Windows.Forms.Label()
        Me.textoAno1 = New System.Windows.Forms.ComboBox()
        Me.textoMes1 = New System.Windows.Forms.ComboBox()
        Me.textoDia1 = New System.Windows.Forms.ComboBox()
        Me.legendaData1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panelTopo.SuspendLayout()
        Me.panelRodape.SuspendLayout()
        Me.contentorPrincipal.SuspendLayout()
        Me.panelPrincipal.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelTopo
        '
        Me.panelTopo.BackColor = System.Drawing.Color.White
        Me.panelTopo.Controls.Add(Me.Label5)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(877, 35)
        Me.panelTopo.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(877, 35)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "RELATÓRIO PERIÓDICO DE VENDAS"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.White
        Me.panelRodape.Controls.Add(Me.Label6)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 527)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(877, 74)
        Me.panelRodape.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(877, 70)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Esta área é reservada ao Gerente/administrador de vendas (o responsável do depart" & _
    "amento de vendas). E excepcionalmente à usuários devidamente autorizados"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorPrincipal
        '
        Me.contentorPrincipal.Controls.Add(Me.panelPrincipal)
        Me.contentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorPrincipal.Location = New System.Drawing.Point(0, 35)
        Me.contentorPrincipal.Name = "contentorPrincipal"
        Me.contentorPrincipal.Size = New System.Drawing.Size(877, 492)
        Me.contentorPrincipal.TabIndex = 2
        '
        'panelPrincipal
        '
        Me.panelPrincipal.BackColor = System.Drawing.Color.White
        Me.panelPrincipal.Controls.Add(Me.GroupBox3)
        Me.panelPrincipal.Controls.Add(Me.GroupBox1)
        Me.panelPrincipal.Controls.Add(Me.GroupBox2)
        Me.panelPrincipal.Controls.Add(Me.rodape)
        Me.panelPrincipal.Controls.Add(Me.comboNomes)
        Me.panelPrincipal.Controls.Add(Me.Label4)
        Me.panelPrincipal.Controls.Add(Me.comboTempo)
        Me.panelPrincipal.Controls.Add(Me.textoAno2)
        Me.panelPrincipal.Controls.Add(Me.textoMes2)
        Me.panelPrincipal.Controls.Add(Me.textoDia2)
        Me.panelPrincipal.Controls.Add(Me.legendaData2)
        Me.panelPrincipal.Controls.Add(Me.textoAno1)
        Me.panelPrincipal.Controls.Add(Me.textoMes1)
        Me.panelPrincipal.Controls.Add(Me.textoDia1)
        Me.panelPrincipal.Controls.Add(Me.legendaData1)
        Me.panelPrincipal.Controls.Add(Me.Label1)
        Me.panelPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.panelPrincipal.Name = "panelPrincipal"
        Me.panelPrincipal.Size = New System.Drawing.Size(877, 492)
        Me.panelPrincipal.TabIndex = 4
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.BunifuThinButton22)
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(11, 362)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(384, 88)
        Me.GroupBox3.TabIndex = 26
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Resumo de facturas (PDF)"
        '
        'BunifuThinButton22
        '
        Me.BunifuThinButton22.ActiveBorderThickness = 1
        Me.BunifuThinButton22.ActiveCornerRadius = 20
        Me.BunifuThinButton22.ActiveFillColor = System.Drawing.Color.Green
        Me.BunifuThinButton22.ActiveForecolor = System.Drawing.Color.White
        Me.BunifuThinButton22.ActiveLineColor = System.Drawing.Color.Green
        Me.BunifuThinButton22.BackColor = System.Drawing.Color.White
        Me.BunifuThinButton22.BackgroundImage = CType(resources.GetObject("BunifuThinButton22.BackgroundImage"), System.Drawing.Image)
        Me.BunifuThinButton22.ButtonText = "Relatório sobre o lucro"
        Me.BunifuThinButton22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuThinButton22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuThinButton22.ForeColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton22.IdleBorderThickness = 1
        Me.BunifuThinButton22.IdleCornerRadius = 20
        Me.BunifuThinButton22.IdleFillColor = System.Drawing.Color.White
        Me.BunifuThinButton22.IdleForecolor = System.Drawing.Color.Green
        Me.BunifuThinButton22.IdleLineColor = System.Drawing.Color.Green
        Me.BunifuThinButton22.Location = New System.Drawing.Point(0, 46)
        Me.BunifuThinButton22.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BunifuThinButton22.Name = "BunifuThinButton22"
        Me.BunifuThinButton22.Size = New System.Drawing.Size(352, 41)
        Me.BunifuThinButton22.TabIndex = 176
        Me.BunifuThinButton22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.selectorMostrarIvamento)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.BunifuThinButton21)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(432, 217)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 139)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Resumo de facturas (PDF)"
        '
        'selectorMostrarIvamento
        '
        Me.selectorMostrarIvamento.AutoSize = True
        Me.selectorMostrarIvamento.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarIvamento.Location = New System.Drawing.Point(6, 55)
        Me.selectorMostrarIvamento.Name = "selectorMostrarIvamento"
        Me.selectorMostrarIvamento.Size = New System.Drawing.Size(206, 24)
        Me.selectorMostrarIvamento.TabIndex = 177
        Me.selectorMostrarIvamento.Text = "Mostrar detalhes do IVA"
        Me.selectorMostrarIvamento.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(6, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(248, 21)
        Me.CheckBox1.TabIndex = 178
        Me.CheckBox1.Text = "Salvar em um lugar personalizado"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'BunifuThinButton21
        '
        Me.BunifuThinButton21.ActiveBorderThickness = 1
        Me.BunifuThinButton21.ActiveCornerRadius = 20
        Me.BunifuThinButton21.ActiveFillColor = System.Drawing.Color.Green
        Me.BunifuThinButton21.ActiveForecolor = System.Drawing.Color.White
        Me.BunifuThinButton21.ActiveLineColor = System.Drawing.Color.Green
        Me.BunifuThinButton21.BackColor = System.Drawing.Color.White
        Me.BunifuThinButton21.BackgroundImage = CType(resources.GetObject("BunifuThinButton21.BackgroundImage"), System.Drawing.Image)
        Me.BunifuThinButton21.ButtonText = "Abrir"
        Me.BunifuThinButton21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuThinButton21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuThinButton21.ForeColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.IdleBorderThickness = 1
        Me.BunifuThinButton21.IdleCornerRadius = 20
        Me.BunifuThinButton21.IdleFillColor = System.Drawing.Color.White
        Me.BunifuThinButton21.IdleForecolor = System.Drawing.Color.Green
        Me.BunifuThinButton21.IdleLineColor = System.Drawing.Color.Green
        Me.BunifuThinButton21.Location = New System.Drawing.Point(7, 86)
        Me.BunifuThinButton21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BunifuThinButton21.Name = "BunifuThinButton21"
        Me.BunifuThinButton21.Size = New System.Drawing.Size(352, 41)
        Me.BunifuThinButton21.TabIndex = 176
        Me.BunifuThinButton21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.botaoVisualizar)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.radioInternoResumido)
        Me.GroupBox2.Controls.Add(Me.radioInternoDetalhado)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(11, 217)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(384, 139)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Relatório de vendas"
        '
        'botaoVisualizar
        '
        Me.botaoVisualizar.ActiveBorderThickness = 1
        Me.botaoVisualizar.ActiveCornerRadius = 20
        Me.botaoVisualizar.ActiveFillColor = System.Drawing.Color.Green
        Me.botaoVisualizar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoVisualizar.ActiveLineColor = System.Drawing.Color.Green
        Me.botaoVisualizar.BackColor = System.Drawing.Color.White
        Me.botaoVisualizar.BackgroundImage = CType(resources.GetObject("botaoVisualizar.BackgroundImage"), System.Drawing.Image)
        Me.botaoVisualizar.ButtonText = "Abrir o relatório"
        Me.botaoVisualizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVisualizar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVisualizar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoVisualizar.IdleBorderThickness = 1
        Me.botaoVisualizar.IdleCornerRadius = 20
        Me.botaoVisualizar.IdleFillColor = System.Drawing.Color.White
        Me.botaoVisualizar.IdleForecolor = System.Drawing.Color.Green
        Me.botaoVisualizar.IdleLineColor = System.Drawing.Color.Green
        Me.botaoVisualizar.Location = New System.Drawing.Point(7, 90)
        Me.botaoVisualizar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoVisualizar.Name = "botaoVisualizar"
        Me.botaoVisualizar.Size = New System.Drawing.Size(352, 41)
        Me.botaoVisualizar.TabIndex = 176
        Me.botaoVisualizar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(7, 57)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(176, 21)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Modelo AGT (Imp. Selo)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'radioInternoResumido
        '
        Me.radioInternoResumido.AutoSize = True
        Me.radioInternoResumido.Location = New System.Drawing.Point(187, 21)
        Me.radioInternoResumido.Name = "radioInternoResumido"
        Me.radioInternoResumido.Size = New System.Drawing.Size(165, 21)
        Me.radioInternoResumido.TabIndex = 1
        Me.radioInternoResumido.TabStop = True
        Me.radioInternoResumido.Text = "Interno (Resumidodo)"
        Me.radioInternoResumido.UseVisualStyleBackColor = True
        '
        'radioInternoDetalhado
        '
        Me.radioInternoDetalhado.AutoSize = True
        Me.radioInternoDetalhado.Location = New System.Drawing.Point(6, 22)
        Me.radioInternoDetalhado.Name = "radioInternoDetalhado"
        Me.radioInternoDetalhado.Size = New System.Drawing.Size(154, 21)
        Me.radioInternoDetalhado.TabIndex = 0
        Me.radioInternoDetalhado.TabStop = True
        Me.radioInternoDetalhado.Text = "Interno (Detalhado)"
        Me.radioInternoDetalhado.UseVisualStyleBackColor = True
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeTipo, Me.ToolStripStatusLabel2, Me.rodapeActividade})
        Me.rodape.Location = New System.Drawing.Point(0, 470)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(877, 22)
        Me.rodape.TabIndex = 18
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel1.Text = "Tipo: "
        '
        'rodapeTipo
        '
        Me.rodapeTipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipo.Name = "rodapeTipo"
        Me.rodapeTipo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTipo.Text = "Vazio"
        '
        'comboNomes
        '
        Me.comboNomes.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNomes.FormattingEnabled = True
        Me.comboNomes.Location = New System.Drawing.Point(11, 69)
        Me.comboNomes.Name = "comboNomes"
        Me.comboNomes.Size = New System.Drawing.Size(523, 30)
        Me.comboNomes.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(571, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 30)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Período de vendas:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboTempo
        '
        Me.comboTempo.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTempo.FormattingEnabled = True
        Me.comboTempo.Items.AddRange(New Object() {"Hoje", "Um Dia", "Um Intervalo"})
        Me.comboTempo.Location = New System.Drawing.Point(571, 69)
        Me.comboTempo.Name = "comboTempo"
        Me.comboTempo.Size = New System.Drawing.Size(245, 30)
        Me.comboTempo.TabIndex = 12
        '
        'textoAno2
        '
        Me.textoAno2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAno2.FormattingEnabled = True
        Me.textoAno2.Items.AddRange(New Object() {"2019", "2020", "2021"})
        Me.textoAno2.Location = New System.Drawing.Point(727, 156)
        Me.textoAno2.Name = "textoAno2"
        Me.textoAno2.Size = New System.Drawing.Size(89, 30)
        Me.textoAno2.TabIndex = 11
        Me.textoAno2.Text = "2020"
        '
        'textoMes2
        '
        Me.textoMes2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMes2.FormattingEnabled = True
        Me.textoMes2.Items.AddRange(New Object() {"JANEIRO", "FEVEREIRO", "MARÇO", "ABRIL", "MAIO", "JUNHO", "JULHO", "AGOSTO", "SETEMBRO", "OUTUBRO", "NOVEMBRO", "DEZEMBRO"})
        Me.textoMes2.Location = New System.Drawing.Point(501, 156)
        Me.textoMes2.Name = "textoMes2"
        Me.textoMes2.Size = New System.Drawing.Size(209, 30)
        Me.textoMes2.TabIndex = 10
        '
        'textoDia2
        '
        Me.textoDia2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDia2.FormattingEnabled = True
        Me.textoDia2.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.textoDia2.Location = New System.Drawing.Point(432, 156)
        Me.textoDia2.Name = "textoDia2"
        Me.textoDia2.Size = New System.Drawing.Size(63, 30)
        Me.textoDia2.TabIndex = 9
        '
        'legendaData2
        '
        Me.legendaData2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaData2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaData2.Location = New System.Drawing.Point(432, 119)
        Me.legendaData2.Name = "legendaData2"
        Me.legendaData2.Size = New System.Drawing.Size(384, 30)
        Me.legendaData2.TabIndex = 8
        Me.legendaData2.Text = "até ao dia:"
        Me.legendaData2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoAno1
        '
        Me.textoAno1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAno1.FormattingEnabled = True
        Me.textoAno1.Items.AddRange(New Object() {"2019", "2020", "2021"})
        Me.textoAno1.Location = New System.Drawing.Point(306, 154)
        Me.textoAno1.Name = "textoAno1"
        Me.textoAno1.Size = New System.Drawing.Size(89, 30)
        Me.textoAno1.TabIndex = 7
        Me.textoAno1.Text = "2020"
        '
        'textoMes1
        '
        Me.textoMes1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMes1.FormattingEnabled = True
        Me.textoMes1.Items.AddRange(New Object() {"JANEIRO", "FEVEREIRO", "MARÇO", "ABRIL", "MAIO", "JUNHO", "JULHO", "AGOSTO", "SETEMBRO", "OUTUBRO", "NOVEMBRO", "DEZEMBRO"})
        Me.textoMes1.Location = New System.Drawing.Point(80, 154)
        Me.textoMes1.Name = "textoMes1"
        Me.textoMes1.Size = New System.Drawing.Size(209, 30)
        Me.textoMes1.TabIndex = 6
        '
        'textoDia1
        '
        Me.textoDia1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDia1.FormattingEnabled = True
        Me.textoDia1.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.textoDia1.Location = New System.Drawing.Point(7, 154)
        Me.textoDia1.Name = "textoDia1"
        Me.textoDia1.Size = New System.Drawing.Size(67, 30)
        Me.textoDia1.TabIndex = 5
        '
        'legendaData1
        '
        Me.legendaData1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.legendaData1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaData1.Location = New System.Drawing.Point(7, 121)
        Me.legendaData1.Name = "legendaData1"
        Me.legendaData1.Size = New System.Drawing.Size(388, 30)
        Me.legendaData1.TabIndex = 4
        Me.legendaData1.Text = "Desde o dia:"
        Me.legendaData1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(523, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nome do Funcionário:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(161, 17)
        Me.ToolStripStatusLabel2.Text = "Actividade (Venda/Serviços): "
        '
        'rodapeActividade
        '
        Me.rodapeActividade.Name = "rodapeActividade"
        Me.rodapeActividade.Size = New System.Drawing.Size(35, 17)
        Me.rodapeActividade.Text = "Vazio"
        '
        'fz02MenuRelatAdminEXPO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.contentorPrincipal)
        Me.Controls.Add(Me.panelRodape)
        Me.Controls.Add(Me.panelTopo)
        Me.Name = "fz02MenuRelatAdmin"
        Me.Size = New System.Drawing.Size(877, 601)
        Me.panelTopo.ResumeLayout(False)
        Me.panelRodape.ResumeLayout(False)
        Me.contentorPrincipal.ResumeLayout(False)
        Me.panelPrincipal.ResumeLayout(False)
        Me.panelPrincipal.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents contentorPrincipal As System.Windows.Forms.Panel
    Friend WithEvents panelPrincipal As System.Windows.Forms.Panel
    Friend WithEvents botaoVisualizar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents radioInternoResumido As System.Windows.Forms.RadioButton
    Friend WithEvents radioInternoDetalhado As System.Windows.Forms.RadioButton
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTipo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents comboNomes As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboTempo As System.Windows.Forms.ComboBox
    Friend WithEvents textoAno2 As System.Windows.Forms.ComboBox
    Friend WithEvents textoMes2 As System.Windows.Forms.ComboBox
    Friend WithEvents textoDia2 As System.Windows.Forms.ComboBox
    Friend WithEvents legendaData2 As System.Windows.Forms.Label
    Friend WithEvents textoAno1 As System.Windows.Forms.ComboBox
    Friend WithEvents textoMes1 As System.Windows.Forms.ComboBox
    Friend WithEvents textoDia1 As System.Windows.Forms.ComboBox
    Friend WithEvents legendaData1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BunifuThinButton21 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents selectorMostrarIvamento As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BunifuThinButton22 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeActividade As System.Windows.Forms.ToolStripStatusLabel

End Class
