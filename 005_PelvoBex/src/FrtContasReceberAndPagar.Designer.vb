<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrtContasReceberAndPagar
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrtContasReceberAndPagar))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeRelatorio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaInformacao = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFim = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsuarioMesmo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDiasVencimento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.comboUsuarios = New System.Windows.Forms.ComboBox()
        Me.selectorUsuarios = New System.Windows.Forms.CheckBox()
        Me.selectorMostrarConcluidoseAnulados = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.selecorMundoColorido = New System.Windows.Forms.CheckBox()
        Me.textodataFim = New System.Windows.Forms.DateTimePicker()
        Me.textoDataInicio = New System.Windows.Forms.DateTimePicker()
        Me.botaoImprimir = New System.Windows.Forms.Button()
        Me.botaoCancelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoVisualizar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1380, 717)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.StatusStrip1)
        Me.Panel2.Controls.Add(Me.legendaInformacao)
        Me.Panel2.Controls.Add(Me.rodape)
        Me.Panel2.Controls.Add(Me.ReportViewer1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(147, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1233, 717)
        Me.Panel2.TabIndex = 4
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.rodapeNomeRelatorio, Me.ToolStripStatusLabel6, Me.rodapeEhProforma, Me.ToolStripStatusLabel7, Me.rodapeUsername})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 673)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1233, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel5.Text = "Objecto: "
        '
        'rodapeNomeRelatorio
        '
        Me.rodapeNomeRelatorio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeRelatorio.ForeColor = System.Drawing.Color.Red
        Me.rodapeNomeRelatorio.Name = "rodapeNomeRelatorio"
        Me.rodapeNomeRelatorio.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNomeRelatorio.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(79, 17)
        Me.ToolStripStatusLabel6.Text = "Is pró-forma: "
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEhProforma.Text = "False"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(179, 17)
        Me.ToolStripStatusLabel7.Text = "Username que registou a dívida: "
        '
        'rodapeUsername
        '
        Me.rodapeUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername.Name = "rodapeUsername"
        Me.rodapeUsername.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername.Text = "Vazio"
        '
        'legendaInformacao
        '
        Me.legendaInformacao.BackColor = System.Drawing.Color.White
        Me.legendaInformacao.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaInformacao.ForeColor = System.Drawing.Color.Red
        Me.legendaInformacao.Location = New System.Drawing.Point(31, 170)
        Me.legendaInformacao.Name = "legendaInformacao"
        Me.legendaInformacao.Size = New System.Drawing.Size(658, 161)
        Me.legendaInformacao.TabIndex = 5
        Me.legendaInformacao.Text = "NÃO EXISTEM DOCUMENTOS PARA MOSTRAR"
        Me.legendaInformacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeInicio, Me.ToolStripStatusLabel4, Me.rodapeFim, Me.ToolStripStatusLabel1, Me.rodapeUsuarioMesmo, Me.ToolStripStatusLabel3, Me.rodapeDiasVencimento})
        Me.rodape.Location = New System.Drawing.Point(0, 695)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(1233, 22)
        Me.rodape.TabIndex = 3
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel2.Text = "  Inicio: "
        '
        'rodapeInicio
        '
        Me.rodapeInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeInicio.Name = "rodapeInicio"
        Me.rodapeInicio.Size = New System.Drawing.Size(36, 17)
        Me.rodapeInicio.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel4.Text = "   Fim: "
        '
        'rodapeFim
        '
        Me.rodapeFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFim.Name = "rodapeFim"
        Me.rodapeFim.Size = New System.Drawing.Size(36, 17)
        Me.rodapeFim.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(96, 17)
        Me.ToolStripStatusLabel1.Text = "Usuário mesmo: "
        '
        'rodapeUsuarioMesmo
        '
        Me.rodapeUsuarioMesmo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsuarioMesmo.Name = "rodapeUsuarioMesmo"
        Me.rodapeUsuarioMesmo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsuarioMesmo.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(101, 17)
        Me.ToolStripStatusLabel3.Text = "Dias vencimento: "
        '
        'rodapeDiasVencimento
        '
        Me.rodapeDiasVencimento.Name = "rodapeDiasVencimento"
        Me.rodapeDiasVencimento.Size = New System.Drawing.Size(35, 17)
        Me.rodapeDiasVencimento.Text = "Vazio"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.DocumentMapWidth = 46
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioVendasMODELO1.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(77, 24)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowBackButton = False
        Me.ReportViewer1.ShowFindControls = False
        Me.ReportViewer1.ShowParameterPrompts = False
        Me.ReportViewer1.ShowProgress = False
        Me.ReportViewer1.ShowPromptAreaButton = False
        Me.ReportViewer1.ShowRefreshButton = False
        Me.ReportViewer1.ShowStopButton = False
        Me.ReportViewer1.Size = New System.Drawing.Size(492, 137)
        Me.ReportViewer1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(147, 717)
        Me.Panel3.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.comboUsuarios)
        Me.GroupBox1.Controls.Add(Me.selectorUsuarios)
        Me.GroupBox1.Controls.Add(Me.selectorMostrarConcluidoseAnulados)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.selecorMundoColorido)
        Me.GroupBox1.Controls.Add(Me.textodataFim)
        Me.GroupBox1.Controls.Add(Me.textoDataInicio)
        Me.GroupBox1.Controls.Add(Me.botaoImprimir)
        Me.GroupBox1.Controls.Add(Me.botaoCancelar)
        Me.GroupBox1.Controls.Add(Me.botaoVisualizar)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(147, 717)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opções"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 25)
        Me.Label8.TabIndex = 189
        Me.Label8.Text = "Funcionário:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboUsuarios
        '
        Me.comboUsuarios.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboUsuarios.FormattingEnabled = True
        Me.comboUsuarios.Location = New System.Drawing.Point(6, 86)
        Me.comboUsuarios.Name = "comboUsuarios"
        Me.comboUsuarios.Size = New System.Drawing.Size(135, 24)
        Me.comboUsuarios.TabIndex = 188
        Me.comboUsuarios.Text = "Todos"
        '
        'selectorUsuarios
        '
        Me.selectorUsuarios.AutoSize = True
        Me.selectorUsuarios.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorUsuarios.Location = New System.Drawing.Point(6, 147)
        Me.selectorUsuarios.Name = "selectorUsuarios"
        Me.selectorUsuarios.Size = New System.Drawing.Size(135, 17)
        Me.selectorUsuarios.TabIndex = 187
        Me.selectorUsuarios.Text = "Destacar os funcionários"
        Me.selectorUsuarios.UseVisualStyleBackColor = True
        '
        'selectorMostrarConcluidoseAnulados
        '
        Me.selectorMostrarConcluidoseAnulados.AutoSize = True
        Me.selectorMostrarConcluidoseAnulados.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarConcluidoseAnulados.Location = New System.Drawing.Point(4, 116)
        Me.selectorMostrarConcluidoseAnulados.Name = "selectorMostrarConcluidoseAnulados"
        Me.selectorMostrarConcluidoseAnulados.Size = New System.Drawing.Size(142, 17)
        Me.selectorMostrarConcluidoseAnulados.TabIndex = 186
        Me.selectorMostrarConcluidoseAnulados.Text = "Ver concluídos e anulados"
        Me.selectorMostrarConcluidoseAnulados.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 622)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(141, 92)
        Me.Panel4.TabIndex = 185
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(141, 20)
        Me.Label7.TabIndex = 190
        Me.Label7.Text = "Instrutivo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(5, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 20)
        Me.Label4.TabIndex = 187
        Me.Label4.Text = "Pago"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(5, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 186
        Me.Label1.Text = "Em curso"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'selecorMundoColorido
        '
        Me.selecorMundoColorido.AutoSize = True
        Me.selecorMundoColorido.Checked = True
        Me.selecorMundoColorido.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selecorMundoColorido.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selecorMundoColorido.Location = New System.Drawing.Point(4, 271)
        Me.selecorMundoColorido.Name = "selecorMundoColorido"
        Me.selecorMundoColorido.Size = New System.Drawing.Size(113, 17)
        Me.selecorMundoColorido.TabIndex = 184
        Me.selecorMundoColorido.Text = "O mundo é colorido"
        Me.selecorMundoColorido.UseVisualStyleBackColor = True
        '
        'textodataFim
        '
        Me.textodataFim.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textodataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textodataFim.Location = New System.Drawing.Point(12, 427)
        Me.textodataFim.Name = "textodataFim"
        Me.textodataFim.Size = New System.Drawing.Size(117, 23)
        Me.textodataFim.TabIndex = 183
        Me.textodataFim.Visible = False
        '
        'textoDataInicio
        '
        Me.textoDataInicio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataInicio.Location = New System.Drawing.Point(8, 361)
        Me.textoDataInicio.Name = "textoDataInicio"
        Me.textoDataInicio.Size = New System.Drawing.Size(121, 23)
        Me.textoDataInicio.TabIndex = 182
        Me.textoDataInicio.Visible = False
        '
        'botaoImprimir
        '
        Me.botaoImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoImprimir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoImprimir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoImprimir.Image = CType(resources.GetObject("botaoImprimir.Image"), System.Drawing.Image)
        Me.botaoImprimir.Location = New System.Drawing.Point(4, 226)
        Me.botaoImprimir.Name = "botaoImprimir"
        Me.botaoImprimir.Size = New System.Drawing.Size(122, 39)
        Me.botaoImprimir.TabIndex = 181
        Me.botaoImprimir.Text = "Imprimir"
        Me.botaoImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoImprimir.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.ActiveBorderThickness = 1
        Me.botaoCancelar.ActiveCornerRadius = 20
        Me.botaoCancelar.ActiveFillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botaoCancelar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCancelar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoCancelar.BackColor = System.Drawing.Color.White
        Me.botaoCancelar.BackgroundImage = CType(resources.GetObject("botaoCancelar.BackgroundImage"), System.Drawing.Image)
        Me.botaoCancelar.ButtonText = "Fechar"
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCancelar.IdleBorderThickness = 1
        Me.botaoCancelar.IdleCornerRadius = 20
        Me.botaoCancelar.IdleFillColor = System.Drawing.Color.White
        Me.botaoCancelar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoCancelar.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botaoCancelar.Location = New System.Drawing.Point(5, 13)
        Me.botaoCancelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(136, 41)
        Me.botaoCancelar.TabIndex = 178
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.botaoVisualizar.ButtonText = "Recarregar"
        Me.botaoVisualizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVisualizar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVisualizar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoVisualizar.IdleBorderThickness = 1
        Me.botaoVisualizar.IdleCornerRadius = 20
        Me.botaoVisualizar.IdleFillColor = System.Drawing.Color.White
        Me.botaoVisualizar.IdleForecolor = System.Drawing.Color.Green
        Me.botaoVisualizar.IdleLineColor = System.Drawing.Color.Green
        Me.botaoVisualizar.Location = New System.Drawing.Point(4, 174)
        Me.botaoVisualizar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoVisualizar.Name = "botaoVisualizar"
        Me.botaoVisualizar.Size = New System.Drawing.Size(124, 41)
        Me.botaoVisualizar.TabIndex = 177
        Me.botaoVisualizar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 334)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Desde o dia:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 394)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "até ao dia:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'F02RelatVendaProfCx555
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1380, 717)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "F02RelatVendaProfCx555"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Relatório de contas à receber/pagar"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents botaoImprimir As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoVisualizar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textodataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents textoDataInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents selecorMundoColorido As System.Windows.Forms.CheckBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFim As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsuarioMesmo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDiasVencimento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents legendaInformacao As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents comboUsuarios As System.Windows.Forms.ComboBox
    Friend WithEvents selectorUsuarios As System.Windows.Forms.CheckBox
    Friend WithEvents selectorMostrarConcluidoseAnulados As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeRelatorio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername As System.Windows.Forms.ToolStripStatusLabel
End Class
