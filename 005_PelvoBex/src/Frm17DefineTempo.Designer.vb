<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm17DefineTempo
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm17DefineTempo))
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Panel4 = New System.Windows.Forms.Panel()
    Me.botaoDetalheDoOcupador = New System.Windows.Forms.LinkLabel()
    Me.legendaDadosDeOcupacao = New System.Windows.Forms.Label()
    Me.botaoSair = New Bunifu.Framework.UI.BunifuThinButton2()
    Me.botaoContinuar = New Bunifu.Framework.UI.BunifuThinButton2()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.legendaValorTotal = New System.Windows.Forms.Label()
    Me.legendaPrecoUnitario = New System.Windows.Forms.Label()
    Me.legendaControlaReserva = New System.Windows.Forms.Label()
    Me.legendaDataSaida = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.textoQuantidade = New System.Windows.Forms.NumericUpDown()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.textoMinuto = New System.Windows.Forms.ComboBox()
    Me.textoDataEntrada = New System.Windows.Forms.DateTimePicker()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.comboServico = New System.Windows.Forms.ComboBox()
    Me.textoHora = New System.Windows.Forms.ComboBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Panel3 = New System.Windows.Forms.Panel()
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
    Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoServico = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeTaxaDoIVA = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeValeIVA = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoCategoriaImposto = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoImposto = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeNomeImposto = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeMotivoDeIsencao = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel27 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoMotivoDeIsencao = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCategoriaServico = New System.Windows.Forms.ToolStripStatusLabel()
    Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
    Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.legendaNomeServico = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapePrecoBruto = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapePrecoUnitarioComDesconto = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeDescontoUnitario = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeGarantia = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.legendaQuantidade = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeValorTotal = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodape = New System.Windows.Forms.StatusStrip()
    Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoServicoDoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeTempoEmHora = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeDataHoraInicio = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeDataHoraFim = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeprecounitario = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.legendaTitulo = New System.Windows.Forms.Label()
    Me.Panel1.SuspendLayout()
    Me.Panel4.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    CType(Me.textoQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel3.SuspendLayout()
    Me.StatusStrip1.SuspendLayout()
    Me.StatusStrip2.SuspendLayout()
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
    Me.Panel1.Size = New System.Drawing.Size(807, 473)
    Me.Panel1.TabIndex = 0
    '
    'Panel4
    '
    Me.Panel4.BackColor = System.Drawing.Color.White
    Me.Panel4.Controls.Add(Me.botaoDetalheDoOcupador)
    Me.Panel4.Controls.Add(Me.legendaDadosDeOcupacao)
    Me.Panel4.Controls.Add(Me.botaoSair)
    Me.Panel4.Controls.Add(Me.botaoContinuar)
    Me.Panel4.Controls.Add(Me.GroupBox2)
    Me.Panel4.Controls.Add(Me.GroupBox1)
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel4.Location = New System.Drawing.Point(0, 35)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(807, 417)
    Me.Panel4.TabIndex = 2
    '
    'botaoDetalheDoOcupador
    '
    Me.botaoDetalheDoOcupador.AutoSize = True
    Me.botaoDetalheDoOcupador.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.botaoDetalheDoOcupador.Location = New System.Drawing.Point(400, 361)
    Me.botaoDetalheDoOcupador.Name = "botaoDetalheDoOcupador"
    Me.botaoDetalheDoOcupador.Size = New System.Drawing.Size(198, 20)
    Me.botaoDetalheDoOcupador.TabIndex = 423
    Me.botaoDetalheDoOcupador.TabStop = True
    Me.botaoDetalheDoOcupador.Text = "Ver detalhes da Ocupação"
    '
    'legendaDadosDeOcupacao
    '
    Me.legendaDadosDeOcupacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.legendaDadosDeOcupacao.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaDadosDeOcupacao.Location = New System.Drawing.Point(640, 327)
    Me.legendaDadosDeOcupacao.Name = "legendaDadosDeOcupacao"
    Me.legendaDadosDeOcupacao.Size = New System.Drawing.Size(141, 75)
    Me.legendaDadosDeOcupacao.TabIndex = 422
    Me.legendaDadosDeOcupacao.Text = "---"
    Me.legendaDadosDeOcupacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.legendaDadosDeOcupacao.Visible = False
    '
    'botaoSair
    '
    Me.botaoSair.ActiveBorderThickness = 1
    Me.botaoSair.ActiveCornerRadius = 20
    Me.botaoSair.ActiveFillColor = System.Drawing.Color.Red
    Me.botaoSair.ActiveForecolor = System.Drawing.Color.White
    Me.botaoSair.ActiveLineColor = System.Drawing.Color.Red
    Me.botaoSair.BackColor = System.Drawing.Color.White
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
    Me.botaoSair.Location = New System.Drawing.Point(122, 333)
    Me.botaoSair.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
    Me.botaoSair.Name = "botaoSair"
    Me.botaoSair.Size = New System.Drawing.Size(209, 78)
    Me.botaoSair.TabIndex = 420
    Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'botaoContinuar
    '
    Me.botaoContinuar.ActiveBorderThickness = 1
    Me.botaoContinuar.ActiveCornerRadius = 20
    Me.botaoContinuar.ActiveFillColor = System.Drawing.Color.SeaGreen
    Me.botaoContinuar.ActiveForecolor = System.Drawing.Color.White
    Me.botaoContinuar.ActiveLineColor = System.Drawing.Color.SeaGreen
    Me.botaoContinuar.BackColor = System.Drawing.Color.White
    Me.botaoContinuar.BackgroundImage = CType(resources.GetObject("botaoContinuar.BackgroundImage"), System.Drawing.Image)
    Me.botaoContinuar.ButtonText = "Confirmar"
    Me.botaoContinuar.Cursor = System.Windows.Forms.Cursors.Hand
    Me.botaoContinuar.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.botaoContinuar.ForeColor = System.Drawing.Color.SeaGreen
    Me.botaoContinuar.IdleBorderThickness = 1
    Me.botaoContinuar.IdleCornerRadius = 20
    Me.botaoContinuar.IdleFillColor = System.Drawing.Color.White
    Me.botaoContinuar.IdleForecolor = System.Drawing.Color.SeaGreen
    Me.botaoContinuar.IdleLineColor = System.Drawing.Color.SeaGreen
    Me.botaoContinuar.Location = New System.Drawing.Point(391, 333)
    Me.botaoContinuar.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
    Me.botaoContinuar.Name = "botaoContinuar"
    Me.botaoContinuar.Size = New System.Drawing.Size(231, 78)
    Me.botaoContinuar.TabIndex = 419
    Me.botaoContinuar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.legendaValorTotal)
    Me.GroupBox2.Controls.Add(Me.legendaPrecoUnitario)
    Me.GroupBox2.Controls.Add(Me.legendaControlaReserva)
    Me.GroupBox2.Controls.Add(Me.legendaDataSaida)
    Me.GroupBox2.Controls.Add(Me.Label7)
    Me.GroupBox2.Controls.Add(Me.Label4)
    Me.GroupBox2.Controls.Add(Me.Label3)
    Me.GroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox2.Location = New System.Drawing.Point(21, 147)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(760, 177)
    Me.GroupBox2.TabIndex = 416
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Resultado"
    '
    'legendaValorTotal
    '
    Me.legendaValorTotal.BackColor = System.Drawing.Color.White
    Me.legendaValorTotal.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaValorTotal.Location = New System.Drawing.Point(220, 55)
    Me.legendaValorTotal.Name = "legendaValorTotal"
    Me.legendaValorTotal.Size = New System.Drawing.Size(531, 32)
    Me.legendaValorTotal.TabIndex = 418
    Me.legendaValorTotal.Text = "---"
    Me.legendaValorTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'legendaPrecoUnitario
    '
    Me.legendaPrecoUnitario.BackColor = System.Drawing.Color.White
    Me.legendaPrecoUnitario.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaPrecoUnitario.Location = New System.Drawing.Point(220, 18)
    Me.legendaPrecoUnitario.Name = "legendaPrecoUnitario"
    Me.legendaPrecoUnitario.Size = New System.Drawing.Size(531, 32)
    Me.legendaPrecoUnitario.TabIndex = 417
    Me.legendaPrecoUnitario.Text = "---"
    Me.legendaPrecoUnitario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'legendaControlaReserva
    '
    Me.legendaControlaReserva.BackColor = System.Drawing.Color.White
    Me.legendaControlaReserva.Font = New System.Drawing.Font("Trebuchet MS", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaControlaReserva.Location = New System.Drawing.Point(14, 126)
    Me.legendaControlaReserva.Name = "legendaControlaReserva"
    Me.legendaControlaReserva.Size = New System.Drawing.Size(740, 46)
    Me.legendaControlaReserva.TabIndex = 419
    Me.legendaControlaReserva.Text = "---"
    Me.legendaControlaReserva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'legendaDataSaida
    '
    Me.legendaDataSaida.BackColor = System.Drawing.Color.White
    Me.legendaDataSaida.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaDataSaida.Location = New System.Drawing.Point(220, 92)
    Me.legendaDataSaida.Name = "legendaDataSaida"
    Me.legendaDataSaida.Size = New System.Drawing.Size(533, 32)
    Me.legendaDataSaida.TabIndex = 416
    Me.legendaDataSaida.Text = "---"
    Me.legendaDataSaida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label7
    '
    Me.Label7.BackColor = System.Drawing.Color.White
    Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.Location = New System.Drawing.Point(14, 92)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(200, 32)
    Me.Label7.TabIndex = 415
    Me.Label7.Text = "DATA/HORA SAÍDA:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.White
    Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(14, 18)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(200, 32)
    Me.Label4.TabIndex = 406
    Me.Label4.Text = "PREÇO UNITÁRIO:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.White
    Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(14, 55)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(200, 32)
    Me.Label3.TabIndex = 413
    Me.Label3.Text = "PREÇO TOTAL:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.textoQuantidade)
    Me.GroupBox1.Controls.Add(Me.Label9)
    Me.GroupBox1.Controls.Add(Me.Label8)
    Me.GroupBox1.Controls.Add(Me.textoMinuto)
    Me.GroupBox1.Controls.Add(Me.textoDataEntrada)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Controls.Add(Me.comboServico)
    Me.GroupBox1.Controls.Add(Me.textoHora)
    Me.GroupBox1.Controls.Add(Me.Label5)
    Me.GroupBox1.Controls.Add(Me.Label6)
    Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(21, 6)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(760, 135)
    Me.GroupBox1.TabIndex = 415
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Informe os dados"
    '
    'textoQuantidade
    '
    Me.textoQuantidade.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.textoQuantidade.Location = New System.Drawing.Point(220, 59)
    Me.textoQuantidade.Name = "textoQuantidade"
    Me.textoQuantidade.Size = New System.Drawing.Size(90, 30)
    Me.textoQuantidade.TabIndex = 419
    Me.textoQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.textoQuantidade.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Label9
    '
    Me.Label9.BackColor = System.Drawing.Color.White
    Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.Location = New System.Drawing.Point(607, 94)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(59, 35)
    Me.Label9.TabIndex = 418
    Me.Label9.Text = "MN"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label8
    '
    Me.Label8.BackColor = System.Drawing.Color.White
    Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.Location = New System.Drawing.Point(479, 93)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(38, 35)
    Me.Label8.TabIndex = 417
    Me.Label8.Text = "H"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'textoMinuto
    '
    Me.textoMinuto.BackColor = System.Drawing.Color.White
    Me.textoMinuto.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.textoMinuto.ForeColor = System.Drawing.Color.Black
    Me.textoMinuto.FormattingEnabled = True
    Me.textoMinuto.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
    Me.textoMinuto.Location = New System.Drawing.Point(523, 93)
    Me.textoMinuto.Name = "textoMinuto"
    Me.textoMinuto.Size = New System.Drawing.Size(78, 35)
    Me.textoMinuto.TabIndex = 412
    Me.textoMinuto.Text = "00"
    '
    'textoDataEntrada
    '
    Me.textoDataEntrada.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.textoDataEntrada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.textoDataEntrada.Location = New System.Drawing.Point(220, 93)
    Me.textoDataEntrada.Name = "textoDataEntrada"
    Me.textoDataEntrada.Size = New System.Drawing.Size(181, 32)
    Me.textoDataEntrada.TabIndex = 55
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.White
    Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(14, 93)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(200, 32)
    Me.Label2.TabIndex = 57
    Me.Label2.Text = "DATA DE ENTRADA:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'comboServico
    '
    Me.comboServico.BackColor = System.Drawing.Color.White
    Me.comboServico.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.comboServico.ForeColor = System.Drawing.Color.Black
    Me.comboServico.FormattingEnabled = True
    Me.comboServico.Location = New System.Drawing.Point(220, 19)
    Me.comboServico.Name = "comboServico"
    Me.comboServico.Size = New System.Drawing.Size(531, 35)
    Me.comboServico.TabIndex = 401
    '
    'textoHora
    '
    Me.textoHora.BackColor = System.Drawing.Color.White
    Me.textoHora.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.textoHora.ForeColor = System.Drawing.Color.Black
    Me.textoHora.FormattingEnabled = True
    Me.textoHora.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
    Me.textoHora.Location = New System.Drawing.Point(418, 93)
    Me.textoHora.Name = "textoHora"
    Me.textoHora.Size = New System.Drawing.Size(55, 35)
    Me.textoHora.TabIndex = 411
    Me.textoHora.Text = "00"
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.White
    Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(14, 19)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(200, 35)
    Me.Label5.TabIndex = 402
    Me.Label5.Text = "SERVIÇO:"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.Color.White
    Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.Location = New System.Drawing.Point(14, 57)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(200, 30)
    Me.Label6.TabIndex = 408
    Me.Label6.Text = "Quantidade:"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Panel3
    '
    Me.Panel3.Controls.Add(Me.StatusStrip1)
    Me.Panel3.Controls.Add(Me.StatusStrip2)
    Me.Panel3.Controls.Add(Me.rodape)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel3.Location = New System.Drawing.Point(0, 452)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(807, 21)
    Me.Panel3.TabIndex = 1
    Me.Panel3.Visible = False
    '
    'StatusStrip1
    '
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel13, Me.rodapeCodigoServico, Me.ToolStripStatusLabel15, Me.rodapeTaxaDoIVA, Me.ToolStripStatusLabel17, Me.rodapeValeIVA, Me.ToolStripStatusLabel19, Me.rodapeCodigoCategoriaImposto, Me.ToolStripStatusLabel21, Me.rodapeCodigoImposto, Me.ToolStripStatusLabel23, Me.rodapeNomeImposto, Me.ToolStripStatusLabel25, Me.rodapeMotivoDeIsencao, Me.ToolStripStatusLabel27, Me.rodapeCodigoMotivoDeIsencao, Me.ToolStripStatusLabel29, Me.rodapeCategoriaServico})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 113)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(807, 22)
    Me.StatusStrip1.TabIndex = 5
    Me.StatusStrip1.Text = "StatusStrip1"
    Me.StatusStrip1.Visible = False
    '
    'ToolStripStatusLabel13
    '
    Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
    Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(51, 17)
    Me.ToolStripStatusLabel13.Text = "Serviço: "
    '
    'rodapeCodigoServico
    '
    Me.rodapeCodigoServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeCodigoServico.ForeColor = System.Drawing.Color.Red
    Me.rodapeCodigoServico.Name = "rodapeCodigoServico"
    Me.rodapeCodigoServico.Size = New System.Drawing.Size(36, 17)
    Me.rodapeCodigoServico.Text = "Vazio"
    '
    'ToolStripStatusLabel15
    '
    Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
    Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(73, 17)
    Me.ToolStripStatusLabel15.Text = "Taxa do IVA: "
    '
    'rodapeTaxaDoIVA
    '
    Me.rodapeTaxaDoIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeTaxaDoIVA.ForeColor = System.Drawing.Color.Red
    Me.rodapeTaxaDoIVA.Name = "rodapeTaxaDoIVA"
    Me.rodapeTaxaDoIVA.Size = New System.Drawing.Size(36, 17)
    Me.rodapeTaxaDoIVA.Text = "Vazio"
    '
    'ToolStripStatusLabel17
    '
    Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
    Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(55, 17)
    Me.ToolStripStatusLabel17.Text = "Tem IVA: "
    '
    'rodapeValeIVA
    '
    Me.rodapeValeIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeValeIVA.ForeColor = System.Drawing.Color.Green
    Me.rodapeValeIVA.Name = "rodapeValeIVA"
    Me.rodapeValeIVA.Size = New System.Drawing.Size(36, 17)
    Me.rodapeValeIVA.Text = "Vazio"
    '
    'ToolStripStatusLabel19
    '
    Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
    Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(75, 17)
    Me.ToolStripStatusLabel19.Text = "Cat Imposto:"
    '
    'rodapeCodigoCategoriaImposto
    '
    Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
    Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(36, 17)
    Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
    '
    'ToolStripStatusLabel21
    '
    Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
    Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(70, 17)
    Me.ToolStripStatusLabel21.Text = "Id Imposto: "
    '
    'rodapeCodigoImposto
    '
    Me.rodapeCodigoImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeCodigoImposto.ForeColor = System.Drawing.Color.Green
    Me.rodapeCodigoImposto.Name = "rodapeCodigoImposto"
    Me.rodapeCodigoImposto.Size = New System.Drawing.Size(36, 17)
    Me.rodapeCodigoImposto.Text = "Vazio"
    '
    'ToolStripStatusLabel23
    '
    Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
    Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(93, 17)
    Me.ToolStripStatusLabel23.Text = "Nome Imposto: "
    '
    'rodapeNomeImposto
    '
    Me.rodapeNomeImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeNomeImposto.ForeColor = System.Drawing.Color.Green
    Me.rodapeNomeImposto.Name = "rodapeNomeImposto"
    Me.rodapeNomeImposto.Size = New System.Drawing.Size(36, 17)
    Me.rodapeNomeImposto.Text = "Vazio"
    '
    'ToolStripStatusLabel25
    '
    Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
    Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(51, 17)
    Me.ToolStripStatusLabel25.Text = "Motivo: "
    '
    'rodapeMotivoDeIsencao
    '
    Me.rodapeMotivoDeIsencao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeMotivoDeIsencao.ForeColor = System.Drawing.Color.Green
    Me.rodapeMotivoDeIsencao.Name = "rodapeMotivoDeIsencao"
    Me.rodapeMotivoDeIsencao.Size = New System.Drawing.Size(36, 17)
    Me.rodapeMotivoDeIsencao.Text = "Vazio"
    '
    'ToolStripStatusLabel27
    '
    Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
    Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(61, 17)
    Me.ToolStripStatusLabel27.Text = "Id Motivo:"
    '
    'rodapeCodigoMotivoDeIsencao
    '
    Me.rodapeCodigoMotivoDeIsencao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeCodigoMotivoDeIsencao.Name = "rodapeCodigoMotivoDeIsencao"
    Me.rodapeCodigoMotivoDeIsencao.Size = New System.Drawing.Size(36, 15)
    Me.rodapeCodigoMotivoDeIsencao.Text = "Vazio"
    '
    'ToolStripStatusLabel29
    '
    Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
    Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(72, 15)
    Me.ToolStripStatusLabel29.Text = "Cat Serviço: "
    '
    'rodapeCategoriaServico
    '
    Me.rodapeCategoriaServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeCategoriaServico.ForeColor = System.Drawing.Color.Green
    Me.rodapeCategoriaServico.Name = "rodapeCategoriaServico"
    Me.rodapeCategoriaServico.Size = New System.Drawing.Size(36, 15)
    Me.rodapeCategoriaServico.Text = "Vazio"
    '
    'StatusStrip2
    '
    Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel12, Me.legendaNomeServico, Me.ToolStripStatusLabel16, Me.rodapePrecoBruto, Me.ToolStripStatusLabel20, Me.rodapePrecoUnitarioComDesconto, Me.ToolStripStatusLabel24, Me.rodapeDescontoUnitario, Me.ToolStripStatusLabel28, Me.rodapeEhProforma, Me.ToolStripStatusLabel31, Me.rodapeGarantia, Me.ToolStripStatusLabel11, Me.legendaQuantidade, Me.ToolStripStatusLabel4, Me.rodapeValorTotal})
    Me.StatusStrip2.Location = New System.Drawing.Point(0, 135)
    Me.StatusStrip2.Name = "StatusStrip2"
    Me.StatusStrip2.Size = New System.Drawing.Size(807, 22)
    Me.StatusStrip2.TabIndex = 6
    Me.StatusStrip2.Text = "StatusStrip2"
    Me.StatusStrip2.Visible = False
    '
    'ToolStripStatusLabel12
    '
    Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
    Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(87, 17)
    Me.ToolStripStatusLabel12.Text = "Nome Serviço: "
    '
    'legendaNomeServico
    '
    Me.legendaNomeServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaNomeServico.ForeColor = System.Drawing.Color.Green
    Me.legendaNomeServico.Name = "legendaNomeServico"
    Me.legendaNomeServico.Size = New System.Drawing.Size(36, 17)
    Me.legendaNomeServico.Text = "Vazio"
    '
    'ToolStripStatusLabel16
    '
    Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
    Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(43, 17)
    Me.ToolStripStatusLabel16.Text = "Preço: "
    '
    'rodapePrecoBruto
    '
    Me.rodapePrecoBruto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapePrecoBruto.ForeColor = System.Drawing.Color.Red
    Me.rodapePrecoBruto.Name = "rodapePrecoBruto"
    Me.rodapePrecoBruto.Size = New System.Drawing.Size(36, 17)
    Me.rodapePrecoBruto.Text = "Vazio"
    '
    'ToolStripStatusLabel20
    '
    Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
    Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(100, 17)
    Me.ToolStripStatusLabel20.Text = "Preco Un + Desc: "
    '
    'rodapePrecoUnitarioComDesconto
    '
    Me.rodapePrecoUnitarioComDesconto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapePrecoUnitarioComDesconto.ForeColor = System.Drawing.Color.Red
    Me.rodapePrecoUnitarioComDesconto.Name = "rodapePrecoUnitarioComDesconto"
    Me.rodapePrecoUnitarioComDesconto.Size = New System.Drawing.Size(36, 17)
    Me.rodapePrecoUnitarioComDesconto.Text = "Vazio"
    '
    'ToolStripStatusLabel24
    '
    Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
    Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(76, 17)
    Me.ToolStripStatusLabel24.Text = "Deconto Un: "
    '
    'rodapeDescontoUnitario
    '
    Me.rodapeDescontoUnitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeDescontoUnitario.ForeColor = System.Drawing.Color.Green
    Me.rodapeDescontoUnitario.Name = "rodapeDescontoUnitario"
    Me.rodapeDescontoUnitario.Size = New System.Drawing.Size(36, 17)
    Me.rodapeDescontoUnitario.Text = "Vazio"
    '
    'ToolStripStatusLabel28
    '
    Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
    Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(76, 17)
    Me.ToolStripStatusLabel28.Text = "É Pró-Forma:"
    '
    'rodapeEhProforma
    '
    Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeEhProforma.Name = "rodapeEhProforma"
    Me.rodapeEhProforma.Size = New System.Drawing.Size(36, 17)
    Me.rodapeEhProforma.Text = "Vazio"
    '
    'ToolStripStatusLabel31
    '
    Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
    Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(57, 17)
    Me.ToolStripStatusLabel31.Text = "Garantia: "
    '
    'rodapeGarantia
    '
    Me.rodapeGarantia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeGarantia.ForeColor = System.Drawing.Color.Green
    Me.rodapeGarantia.Name = "rodapeGarantia"
    Me.rodapeGarantia.Size = New System.Drawing.Size(36, 17)
    Me.rodapeGarantia.Text = "Vazio"
    '
    'ToolStripStatusLabel11
    '
    Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
    Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(35, 17)
    Me.ToolStripStatusLabel11.Text = "QTD: "
    '
    'legendaQuantidade
    '
    Me.legendaQuantidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaQuantidade.ForeColor = System.Drawing.Color.Green
    Me.legendaQuantidade.Name = "legendaQuantidade"
    Me.legendaQuantidade.Size = New System.Drawing.Size(14, 17)
    Me.legendaQuantidade.Text = "0"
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
    Me.rodapeValorTotal.Size = New System.Drawing.Size(36, 15)
    Me.rodapeValorTotal.Text = "Vazio"
    '
    'rodape
    '
    Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoQuarto, Me.ToolStripStatusLabel3, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel5, Me.rodapeCodigoServicoDoQuarto, Me.ToolStripStatusLabel7, Me.rodapeTempoEmHora, Me.ToolStripStatusLabel6, Me.rodapeDataHoraInicio, Me.ToolStripStatusLabel9, Me.rodapeDataHoraFim, Me.ToolStripStatusLabel8, Me.rodapeprecounitario, Me.ToolStripStatusLabel10, Me.rodapeCodigoFactura})
    Me.rodape.Location = New System.Drawing.Point(0, 157)
    Me.rodape.Name = "rodape"
    Me.rodape.Size = New System.Drawing.Size(807, 22)
    Me.rodape.TabIndex = 4
    Me.rodape.Text = "StatusStrip1"
    Me.rodape.Visible = False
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
    Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(69, 17)
    Me.ToolStripStatusLabel6.Text = "Data inicio: "
    '
    'rodapeDataHoraInicio
    '
    Me.rodapeDataHoraInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeDataHoraInicio.ForeColor = System.Drawing.Color.Green
    Me.rodapeDataHoraInicio.Name = "rodapeDataHoraInicio"
    Me.rodapeDataHoraInicio.Size = New System.Drawing.Size(36, 17)
    Me.rodapeDataHoraInicio.Text = "Vazio"
    '
    'ToolStripStatusLabel9
    '
    Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
    Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(58, 17)
    Me.ToolStripStatusLabel9.Text = "Data fim: "
    '
    'rodapeDataHoraFim
    '
    Me.rodapeDataHoraFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeDataHoraFim.ForeColor = System.Drawing.Color.Green
    Me.rodapeDataHoraFim.Name = "rodapeDataHoraFim"
    Me.rodapeDataHoraFim.Size = New System.Drawing.Size(36, 17)
    Me.rodapeDataHoraFim.Text = "Vazio"
    '
    'ToolStripStatusLabel8
    '
    Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
    Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(36, 17)
    Me.ToolStripStatusLabel8.Text = "Valor:"
    '
    'rodapeprecounitario
    '
    Me.rodapeprecounitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeprecounitario.Name = "rodapeprecounitario"
    Me.rodapeprecounitario.Size = New System.Drawing.Size(36, 17)
    Me.rodapeprecounitario.Text = "Vazio"
    '
    'ToolStripStatusLabel10
    '
    Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
    Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(45, 17)
    Me.ToolStripStatusLabel10.Text = "Venda: "
    '
    'rodapeCodigoFactura
    '
    Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeCodigoFactura.ForeColor = System.Drawing.Color.Green
    Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
    Me.rodapeCodigoFactura.Size = New System.Drawing.Size(36, 17)
    Me.rodapeCodigoFactura.Text = "Vazio"
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.White
    Me.Panel2.Controls.Add(Me.legendaTitulo)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(807, 35)
    Me.Panel2.TabIndex = 0
    '
    'legendaTitulo
    '
    Me.legendaTitulo.BackColor = System.Drawing.Color.White
    Me.legendaTitulo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.legendaTitulo.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaTitulo.Location = New System.Drawing.Point(0, 0)
    Me.legendaTitulo.Name = "legendaTitulo"
    Me.legendaTitulo.Size = New System.Drawing.Size(807, 35)
    Me.legendaTitulo.TabIndex = 417
    Me.legendaTitulo.Text = "DEFININDO DADOS DO QUARTO"
    Me.legendaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Frm17DefineTempo
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(807, 473)
    Me.ControlBox = False
    Me.Controls.Add(Me.Panel1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "Frm17DefineTempo"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "JALNEVAN/Configurando Hora e Tipo de Serviço"
    Me.Panel1.ResumeLayout(False)
    Me.Panel4.ResumeLayout(False)
    Me.Panel4.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.textoQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel3.ResumeLayout(False)
    Me.Panel3.PerformLayout()
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    Me.StatusStrip2.ResumeLayout(False)
    Me.StatusStrip2.PerformLayout()
    Me.rodape.ResumeLayout(False)
    Me.rodape.PerformLayout()
    Me.Panel2.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Panel4 As System.Windows.Forms.Panel
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents textoDataEntrada As System.Windows.Forms.DateTimePicker
  Friend WithEvents rodape As System.Windows.Forms.StatusStrip
  Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents comboServico As System.Windows.Forms.ComboBox
  Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoServicoDoQuarto As System.Windows.Forms.ToolStripStatusLabel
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
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents legendaDataSaida As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents legendaValorTotal As System.Windows.Forms.Label
  Friend WithEvents legendaPrecoUnitario As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents legendaTitulo As System.Windows.Forms.Label
  Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeprecounitario As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents textoQuantidade As System.Windows.Forms.NumericUpDown
  Friend WithEvents botaoSair As Bunifu.Framework.UI.BunifuThinButton2
  Friend WithEvents botaoContinuar As Bunifu.Framework.UI.BunifuThinButton2
  Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
  Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoServico As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeTaxaDoIVA As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeValeIVA As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoCategoriaImposto As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoImposto As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeNomeImposto As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeMotivoDeIsencao As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel27 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoMotivoDeIsencao As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCategoriaServico As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
  Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents legendaNomeServico As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapePrecoBruto As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapePrecoUnitarioComDesconto As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeDescontoUnitario As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel28 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeGarantia As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoFactura As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents legendaQuantidade As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeValorTotal As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents legendaControlaReserva As System.Windows.Forms.Label
  Friend WithEvents legendaDadosDeOcupacao As System.Windows.Forms.Label
  Friend WithEvents botaoDetalheDoOcupador As System.Windows.Forms.LinkLabel
End Class
