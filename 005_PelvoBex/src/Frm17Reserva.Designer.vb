<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm17Reserva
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm17Reserva))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.botaoSair = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoContinuar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.textoQuantidade2 = New System.Windows.Forms.NumericUpDown()
        Me.textoMinuto = New System.Windows.Forms.ComboBox()
        Me.textoHora = New System.Windows.Forms.ComboBox()
        Me.legendaHoraSaida = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoPreco = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comboServico = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDataEntrada = New System.Windows.Forms.DateTimePicker()
        Me.textoValorAdiantado = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoServicoDoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTempoEmHora = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataHoraInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataHoraFim = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.textoQuantidade2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(695, 377)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.botaoSair)
        Me.Panel4.Controls.Add(Me.botaoContinuar)
        Me.Panel4.Controls.Add(Me.textoQuantidade2)
        Me.Panel4.Controls.Add(Me.textoMinuto)
        Me.Panel4.Controls.Add(Me.textoHora)
        Me.Panel4.Controls.Add(Me.legendaHoraSaida)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.textoPreco)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.comboServico)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.textoDataEntrada)
        Me.Panel4.Controls.Add(Me.textoValorAdiantado)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 34)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(695, 289)
        Me.Panel4.TabIndex = 2
        '
        'botaoSair
        '
        Me.botaoSair.ActiveBorderThickness = 1
        Me.botaoSair.ActiveCornerRadius = 20
        Me.botaoSair.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoSair.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSair.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoSair.BackColor = System.Drawing.SystemColors.Control
        Me.botaoSair.BackgroundImage = CType(resources.GetObject("botaoSair.BackgroundImage"), System.Drawing.Image)
        Me.botaoSair.ButtonText = "Cancelar"
        Me.botaoSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSair.IdleBorderThickness = 1
        Me.botaoSair.IdleCornerRadius = 20
        Me.botaoSair.IdleFillColor = System.Drawing.Color.White
        Me.botaoSair.IdleForecolor = System.Drawing.Color.Red
        Me.botaoSair.IdleLineColor = System.Drawing.Color.Red
        Me.botaoSair.Location = New System.Drawing.Point(140, 207)
        Me.botaoSair.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(181, 54)
        Me.botaoSair.TabIndex = 422
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoContinuar
        '
        Me.botaoContinuar.ActiveBorderThickness = 1
        Me.botaoContinuar.ActiveCornerRadius = 20
        Me.botaoContinuar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoContinuar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoContinuar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoContinuar.BackColor = System.Drawing.SystemColors.Control
        Me.botaoContinuar.BackgroundImage = CType(resources.GetObject("botaoContinuar.BackgroundImage"), System.Drawing.Image)
        Me.botaoContinuar.ButtonText = "Gravar"
        Me.botaoContinuar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoContinuar.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoContinuar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoContinuar.IdleBorderThickness = 1
        Me.botaoContinuar.IdleCornerRadius = 20
        Me.botaoContinuar.IdleFillColor = System.Drawing.Color.White
        Me.botaoContinuar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoContinuar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoContinuar.Location = New System.Drawing.Point(363, 207)
        Me.botaoContinuar.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.botaoContinuar.Name = "botaoContinuar"
        Me.botaoContinuar.Size = New System.Drawing.Size(231, 54)
        Me.botaoContinuar.TabIndex = 421
        Me.botaoContinuar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoQuantidade2
        '
        Me.textoQuantidade2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade2.Location = New System.Drawing.Point(248, 138)
        Me.textoQuantidade2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.textoQuantidade2.Name = "textoQuantidade2"
        Me.textoQuantidade2.Size = New System.Drawing.Size(379, 27)
        Me.textoQuantidade2.TabIndex = 413
        Me.textoQuantidade2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'textoMinuto
        '
        Me.textoMinuto.BackColor = System.Drawing.Color.White
        Me.textoMinuto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMinuto.ForeColor = System.Drawing.Color.Black
        Me.textoMinuto.FormattingEnabled = True
        Me.textoMinuto.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.textoMinuto.Location = New System.Drawing.Point(503, 36)
        Me.textoMinuto.Name = "textoMinuto"
        Me.textoMinuto.Size = New System.Drawing.Size(124, 29)
        Me.textoMinuto.TabIndex = 412
        Me.textoMinuto.Text = "00"
        '
        'textoHora
        '
        Me.textoHora.BackColor = System.Drawing.Color.White
        Me.textoHora.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHora.ForeColor = System.Drawing.Color.Black
        Me.textoHora.FormattingEnabled = True
        Me.textoHora.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.textoHora.Location = New System.Drawing.Point(352, 35)
        Me.textoHora.Name = "textoHora"
        Me.textoHora.Size = New System.Drawing.Size(126, 29)
        Me.textoHora.TabIndex = 411
        Me.textoHora.Text = "00"
        '
        'legendaHoraSaida
        '
        Me.legendaHoraSaida.BackColor = System.Drawing.Color.Transparent
        Me.legendaHoraSaida.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaHoraSaida.Location = New System.Drawing.Point(12, 291)
        Me.legendaHoraSaida.Name = "legendaHoraSaida"
        Me.legendaHoraSaida.Size = New System.Drawing.Size(566, 27)
        Me.legendaHoraSaida.TabIndex = 410
        Me.legendaHoraSaida.Text = "Adiantamento:"
        Me.legendaHoraSaida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(59, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(183, 27)
        Me.Label6.TabIndex = 408
        Me.Label6.Text = "Quantidade:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPreco
        '
        Me.textoPreco.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPreco.Location = New System.Drawing.Point(248, 105)
        Me.textoPreco.Name = "textoPreco"
        Me.textoPreco.Size = New System.Drawing.Size(379, 27)
        Me.textoPreco.TabIndex = 407
        Me.textoPreco.Text = "2000"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(59, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 27)
        Me.Label4.TabIndex = 406
        Me.Label4.Text = "Preço:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(59, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(183, 32)
        Me.Label5.TabIndex = 402
        Me.Label5.Text = "SERVIÇO:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboServico
        '
        Me.comboServico.BackColor = System.Drawing.Color.White
        Me.comboServico.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboServico.ForeColor = System.Drawing.Color.Black
        Me.comboServico.FormattingEnabled = True
        Me.comboServico.Location = New System.Drawing.Point(248, 67)
        Me.comboServico.Name = "comboServico"
        Me.comboServico.Size = New System.Drawing.Size(379, 32)
        Me.comboServico.TabIndex = 401
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(59, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 29)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "DATA DE INÍCIO:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataEntrada
        '
        Me.textoDataEntrada.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEntrada.Font = New System.Drawing.Font("Century Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEntrada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataEntrada.Location = New System.Drawing.Point(248, 37)
        Me.textoDataEntrada.Name = "textoDataEntrada"
        Me.textoDataEntrada.Size = New System.Drawing.Size(98, 28)
        Me.textoDataEntrada.TabIndex = 55
        '
        'textoValorAdiantado
        '
        Me.textoValorAdiantado.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorAdiantado.Location = New System.Drawing.Point(248, 170)
        Me.textoValorAdiantado.Name = "textoValorAdiantado"
        Me.textoValorAdiantado.Size = New System.Drawing.Size(379, 27)
        Me.textoValorAdiantado.TabIndex = 53
        Me.textoValorAdiantado.Text = "2000"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(59, 170)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 27)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "VALOR ADIANTADO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rodape)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 323)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(695, 54)
        Me.Panel3.TabIndex = 1
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoQuarto, Me.ToolStripStatusLabel2, Me.rodapeCodigoCategoriaQuarto, Me.ToolStripStatusLabel3, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel5, Me.rodapeCodigoServicoDoQuarto, Me.ToolStripStatusLabel4, Me.rodapeValorTotal, Me.ToolStripStatusLabel7, Me.rodapeTempoEmHora, Me.ToolStripStatusLabel6, Me.rodapeDataHoraInicio, Me.ToolStripStatusLabel9, Me.rodapeDataHoraFim})
        Me.rodape.Location = New System.Drawing.Point(0, 32)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(695, 22)
        Me.rodape.TabIndex = 4
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel1.Text = "Quarto: "
        '
        'rodapeCodigoQuarto
        '
        Me.rodapeCodigoQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoQuarto.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoQuarto.Name = "rodapeCodigoQuarto"
        Me.rodapeCodigoQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel2.Text = "Categoria: "
        '
        'rodapeCodigoCategoriaQuarto
        '
        Me.rodapeCodigoCategoriaQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaQuarto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCategoriaQuarto.Name = "rodapeCodigoCategoriaQuarto"
        Me.rodapeCodigoCategoriaQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriaQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel3.Text = "Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(108, 17)
        Me.ToolStripStatusLabel5.Text = "Serviço do Quarto: "
        '
        'rodapeCodigoServicoDoQuarto
        '
        Me.rodapeCodigoServicoDoQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServicoDoQuarto.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoServicoDoQuarto.Name = "rodapeCodigoServicoDoQuarto"
        Me.rodapeCodigoServicoDoQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoServicoDoQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel4.Text = "Valor Total:"
        '
        'rodapeValorTotal
        '
        Me.rodapeValorTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTotal.Name = "rodapeValorTotal"
        Me.rodapeValorTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValorTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(103, 17)
        Me.ToolStripStatusLabel7.Text = "Tempo em Horas: "
        '
        'rodapeTempoEmHora
        '
        Me.rodapeTempoEmHora.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTempoEmHora.ForeColor = System.Drawing.Color.Green
        Me.rodapeTempoEmHora.Name = "rodapeTempoEmHora"
        Me.rodapeTempoEmHora.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTempoEmHora.Text = "0"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(69, 15)
        Me.ToolStripStatusLabel6.Text = "Data inicio: "
        '
        'rodapeDataHoraInicio
        '
        Me.rodapeDataHoraInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataHoraInicio.ForeColor = System.Drawing.Color.Green
        Me.rodapeDataHoraInicio.Name = "rodapeDataHoraInicio"
        Me.rodapeDataHoraInicio.Size = New System.Drawing.Size(36, 15)
        Me.rodapeDataHoraInicio.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(58, 15)
        Me.ToolStripStatusLabel9.Text = "Data fim: "
        '
        'rodapeDataHoraFim
        '
        Me.rodapeDataHoraFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataHoraFim.ForeColor = System.Drawing.Color.Green
        Me.rodapeDataHoraFim.Name = "rodapeDataHoraFim"
        Me.rodapeDataHoraFim.Size = New System.Drawing.Size(36, 15)
        Me.rodapeDataHoraFim.Text = "Vazio"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(695, 34)
        Me.Panel2.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(695, 34)
        Me.Label3.TabIndex = 423
        Me.Label3.Text = "REGISTO DE RESERVAS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm17Reserva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 377)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm17Reserva"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Reserva de Reserva de Quarto"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.textoQuantidade2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents textoValorAdiantado As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoDataEntrada As System.Windows.Forms.DateTimePicker
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comboServico As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServicoDoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoPreco As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTempoEmHora As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataHoraInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataHoraFim As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoMinuto As System.Windows.Forms.ComboBox
    Friend WithEvents textoHora As System.Windows.Forms.ComboBox
    Friend WithEvents textoQuantidade2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents botaoSair As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoContinuar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaHoraSaida As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
