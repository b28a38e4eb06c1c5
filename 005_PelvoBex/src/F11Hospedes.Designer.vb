<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F11Hospedes
    Inherits System.Windows.Forms.Form

    'este form substitui Dispose para limpar a lista de componentes.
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

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.RichTextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEmpresa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaHospede = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValoAPagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCPServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoNome = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboTempo = New System.Windows.Forms.ComboBox()
        Me.textoHoraEntrada = New System.Windows.Forms.TextBox()
        Me.textoHoraSaida = New System.Windows.Forms.TextBox()
        Me.textoMinutoSaida = New System.Windows.Forms.TextBox()
        Me.textoMinutoEntrada = New System.Windows.Forms.TextBox()
        Me.comboUnidadeTempo = New System.Windows.Forms.ComboBox()
        Me.ComboCategoriasQuartos = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoBi = New System.Windows.Forms.TextBox()
        Me.comboCatrgoriasHospede = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.textoDataEntrada = New System.Windows.Forms.DateTimePicker()
        Me.textoDataSaida = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comboQuarto = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoDesconto = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.textoValorCliente = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.textoValorCaixa = New System.Windows.Forms.TextBox()
        Me.textoValorBanco = New System.Windows.Forms.TextBox()
        Me.botaoCadastro = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.textoPU = New System.Windows.Forms.Label()
        Me.textoPT = New System.Windows.Forms.Label()
        Me.textoDescontoVisualizacao = New System.Windows.Forms.Label()
        Me.textoValorAPAgar = New System.Windows.Forms.Label()
        Me.textoCPS = New System.Windows.Forms.Label()
        Me.legendaEquilíbrio = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 19)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Saída:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 19)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Entrada:"
        '
        'textoComentario
        '
        Me.textoComentario.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentario.Location = New System.Drawing.Point(70, 67)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(260, 46)
        Me.textoComentario.TabIndex = 114
        Me.textoComentario.Text = "Comenta aqui."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.rodapeEmpresa, Me.ToolStripStatusLabel4, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel2, Me.rodapeCodigoCategoriaHospede, Me.ToolStripStatusLabel1, Me.rodapeCodigoQuarto, Me.ToolStripStatusLabel6, Me.rodapeVVenda, Me.ToolStripStatusLabel9, Me.rodapeDesconto, Me.ToolStripStatusLabel8, Me.rodapeValoAPagar, Me.ToolStripStatusLabel12, Me.rodapeCPServico})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 415)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(949, 22)
        Me.StatusStrip1.TabIndex = 113
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel10.Text = "Ep: "
        '
        'rodapeEmpresa
        '
        Me.rodapeEmpresa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEmpresa.Name = "rodapeEmpresa"
        Me.rodapeEmpresa.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEmpresa.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel4.Text = "  Cliente:"
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(47, 17)
        Me.rodapeCodigoCliente.Text = "torvalor"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel2.Text = "   CCategoria: "
        '
        'rodapeCodigoCategoriaHospede
        '
        Me.rodapeCodigoCategoriaHospede.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaHospede.Name = "rodapeCodigoCategoriaHospede"
        Me.rodapeCodigoCategoriaHospede.Size = New System.Drawing.Size(54, 17)
        Me.rodapeCodigoCategoriaHospede.Text = "torvalor"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel1.Text = "   CQuarto: "
        '
        'rodapeCodigoQuarto
        '
        Me.rodapeCodigoQuarto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoQuarto.Name = "rodapeCodigoQuarto"
        Me.rodapeCodigoQuarto.Size = New System.Drawing.Size(42, 17)
        Me.rodapeCodigoQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(91, 17)
        Me.ToolStripStatusLabel6.Text = "Valor da venda: "
        '
        'rodapeVVenda
        '
        Me.rodapeVVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVVenda.Name = "rodapeVVenda"
        Me.rodapeVVenda.Size = New System.Drawing.Size(14, 17)
        Me.rodapeVVenda.Text = "0"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(66, 17)
        Me.ToolStripStatusLabel9.Text = "  Desconto:"
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDesconto.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel8.Text = "  A pagar: "
        '
        'rodapeValoAPagar
        '
        Me.rodapeValoAPagar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValoAPagar.Name = "rodapeValoAPagar"
        Me.rodapeValoAPagar.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValoAPagar.Text = "0"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripStatusLabel12.Text = "  CPServiço: "
        '
        'rodapeCPServico
        '
        Me.rodapeCPServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCPServico.Name = "rodapeCPServico"
        Me.rodapeCPServico.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCPServico.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(25, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 18)
        Me.Label6.TabIndex = 110
        Me.Label6.Text = "Obs:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 18)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "Cliente:"
        '
        'textoNome
        '
        Me.textoNome.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNome.Location = New System.Drawing.Point(70, 3)
        Me.textoNome.Name = "textoNome"
        Me.textoNome.Size = New System.Drawing.Size(260, 26)
        Me.textoNome.TabIndex = 108
        Me.textoNome.Text = "João Silva"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 19)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "Tempo:"
        '
        'comboTempo
        '
        Me.comboTempo.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTempo.FormattingEnabled = True
        Me.comboTempo.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.comboTempo.Location = New System.Drawing.Point(68, 6)
        Me.comboTempo.Name = "comboTempo"
        Me.comboTempo.Size = New System.Drawing.Size(50, 27)
        Me.comboTempo.TabIndex = 121
        Me.comboTempo.Text = "1"
        '
        'textoHoraEntrada
        '
        Me.textoHoraEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraEntrada.Location = New System.Drawing.Point(192, 38)
        Me.textoHoraEntrada.Name = "textoHoraEntrada"
        Me.textoHoraEntrada.Size = New System.Drawing.Size(36, 26)
        Me.textoHoraEntrada.TabIndex = 122
        Me.textoHoraEntrada.Text = "00"
        '
        'textoHoraSaida
        '
        Me.textoHoraSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraSaida.Location = New System.Drawing.Point(192, 69)
        Me.textoHoraSaida.Name = "textoHoraSaida"
        Me.textoHoraSaida.Size = New System.Drawing.Size(36, 26)
        Me.textoHoraSaida.TabIndex = 124
        Me.textoHoraSaida.Text = "00"
        '
        'textoMinutoSaida
        '
        Me.textoMinutoSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMinutoSaida.Location = New System.Drawing.Point(234, 68)
        Me.textoMinutoSaida.Name = "textoMinutoSaida"
        Me.textoMinutoSaida.Size = New System.Drawing.Size(30, 26)
        Me.textoMinutoSaida.TabIndex = 127
        Me.textoMinutoSaida.Text = "00"
        '
        'textoMinutoEntrada
        '
        Me.textoMinutoEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMinutoEntrada.Location = New System.Drawing.Point(234, 37)
        Me.textoMinutoEntrada.Name = "textoMinutoEntrada"
        Me.textoMinutoEntrada.Size = New System.Drawing.Size(30, 26)
        Me.textoMinutoEntrada.TabIndex = 126
        Me.textoMinutoEntrada.Text = "00"
        '
        'comboUnidadeTempo
        '
        Me.comboUnidadeTempo.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboUnidadeTempo.FormattingEnabled = True
        Me.comboUnidadeTempo.Items.AddRange(New Object() {"Hora", "Dia"})
        Me.comboUnidadeTempo.Location = New System.Drawing.Point(130, 6)
        Me.comboUnidadeTempo.Name = "comboUnidadeTempo"
        Me.comboUnidadeTempo.Size = New System.Drawing.Size(56, 27)
        Me.comboUnidadeTempo.TabIndex = 128
        '
        'ComboCategoriasQuartos
        '
        Me.ComboCategoriasQuartos.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboCategoriasQuartos.FormattingEnabled = True
        Me.ComboCategoriasQuartos.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.ComboCategoriasQuartos.Location = New System.Drawing.Point(12, 27)
        Me.ComboCategoriasQuartos.Name = "ComboCategoriasQuartos"
        Me.ComboCategoriasQuartos.Size = New System.Drawing.Size(180, 29)
        Me.ComboCategoriasQuartos.TabIndex = 131
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(30, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 18)
        Me.Label10.TabIndex = 137
        Me.Label10.Text = "B. I:"
        '
        'textoBi
        '
        Me.textoBi.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoBi.Location = New System.Drawing.Point(70, 35)
        Me.textoBi.Name = "textoBi"
        Me.textoBi.Size = New System.Drawing.Size(132, 26)
        Me.textoBi.TabIndex = 136
        Me.textoBi.Text = "000000000XX000"
        '
        'comboCatrgoriasHospede
        '
        Me.comboCatrgoriasHospede.Enabled = False
        Me.comboCatrgoriasHospede.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCatrgoriasHospede.FormattingEnabled = True
        Me.comboCatrgoriasHospede.Location = New System.Drawing.Point(842, 22)
        Me.comboCatrgoriasHospede.Name = "comboCatrgoriasHospede"
        Me.comboCatrgoriasHospede.Size = New System.Drawing.Size(88, 23)
        Me.comboCatrgoriasHospede.TabIndex = 138
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.Controls.Add(Me.textoBi)
        Me.Panel1.Controls.Add(Me.textoNome)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.textoComentario)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(337, 122)
        Me.Panel1.TabIndex = 141
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 146)
        Me.GroupBox1.TabIndex = 142
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados pessoais"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 21)
        Me.Label12.TabIndex = 143
        Me.Label12.Text = "Categoria:"
        '
        'textoDataEntrada
        '
        Me.textoDataEntrada.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEntrada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataEntrada.Location = New System.Drawing.Point(68, 37)
        Me.textoDataEntrada.Name = "textoDataEntrada"
        Me.textoDataEntrada.Size = New System.Drawing.Size(118, 26)
        Me.textoDataEntrada.TabIndex = 144
        '
        'textoDataSaida
        '
        Me.textoDataSaida.CustomFormat = ""
        Me.textoDataSaida.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataSaida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataSaida.Location = New System.Drawing.Point(68, 68)
        Me.textoDataSaida.Name = "textoDataSaida"
        Me.textoDataSaida.Size = New System.Drawing.Size(118, 26)
        Me.textoDataSaida.TabIndex = 145
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(369, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(277, 144)
        Me.GroupBox2.TabIndex = 143
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dados cronológicos"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel2.Controls.Add(Me.textoDataEntrada)
        Me.Panel2.Controls.Add(Me.textoDataSaida)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.comboTempo)
        Me.Panel2.Controls.Add(Me.textoHoraEntrada)
        Me.Panel2.Controls.Add(Me.textoHoraSaida)
        Me.Panel2.Controls.Add(Me.textoMinutoEntrada)
        Me.Panel2.Controls.Add(Me.textoMinutoSaida)
        Me.Panel2.Controls.Add(Me.comboUnidadeTempo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(271, 120)
        Me.Panel2.TabIndex = 141
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(839, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 15)
        Me.Label5.TabIndex = 144
        Me.Label5.Text = "Categoria:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(214, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 21)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "Quarto:"
        '
        'comboQuarto
        '
        Me.comboQuarto.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboQuarto.FormattingEnabled = True
        Me.comboQuarto.Location = New System.Drawing.Point(218, 27)
        Me.comboQuarto.Name = "comboQuarto"
        Me.comboQuarto.Size = New System.Drawing.Size(104, 39)
        Me.comboQuarto.TabIndex = 145
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(267, 239)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 18)
        Me.Label8.TabIndex = 139
        Me.Label8.Text = "PU:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(267, 271)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 18)
        Me.Label13.TabIndex = 149
        Me.Label13.Text = "PT:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(256, 305)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 18)
        Me.Label15.TabIndex = 152
        Me.Label15.Text = "Desc:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(241, 335)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 18)
        Me.Label17.TabIndex = 155
        Me.Label17.Text = "A paga:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(667, 67)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(277, 202)
        Me.GroupBox3.TabIndex = 144
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dados de pagamento"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.textoDesconto)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.textoValorCliente)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.textoValorCaixa)
        Me.Panel3.Controls.Add(Me.textoValorBanco)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(271, 178)
        Me.Panel3.TabIndex = 141
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 19)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "Desconto:"
        '
        'textoDesconto
        '
        Me.textoDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesconto.Location = New System.Drawing.Point(83, 135)
        Me.textoDesconto.Name = "textoDesconto"
        Me.textoDesconto.Size = New System.Drawing.Size(109, 26)
        Me.textoDesconto.TabIndex = 131
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 19)
        Me.Label20.TabIndex = 128
        Me.Label20.Text = "Cliente:"
        '
        'textoValorCliente
        '
        Me.textoValorCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCliente.Location = New System.Drawing.Point(68, 101)
        Me.textoValorCliente.Name = "textoValorCliente"
        Me.textoValorCliente.Size = New System.Drawing.Size(124, 26)
        Me.textoValorCliente.TabIndex = 129
        Me.textoValorCliente.Text = "00"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 19)
        Me.Label18.TabIndex = 116
        Me.Label18.Text = "Caixa:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 19)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "Banco:"
        '
        'textoValorCaixa
        '
        Me.textoValorCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCaixa.Location = New System.Drawing.Point(68, 38)
        Me.textoValorCaixa.Name = "textoValorCaixa"
        Me.textoValorCaixa.Size = New System.Drawing.Size(124, 26)
        Me.textoValorCaixa.TabIndex = 122
        Me.textoValorCaixa.Text = "00"
        '
        'textoValorBanco
        '
        Me.textoValorBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorBanco.Location = New System.Drawing.Point(68, 69)
        Me.textoValorBanco.Name = "textoValorBanco"
        Me.textoValorBanco.Size = New System.Drawing.Size(124, 26)
        Me.textoValorBanco.TabIndex = 124
        Me.textoValorBanco.Text = "00"
        '
        'botaoCadastro
        '
        Me.botaoCadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCadastro.Location = New System.Drawing.Point(698, 366)
        Me.botaoCadastro.Name = "botaoCadastro"
        Me.botaoCadastro.Size = New System.Drawing.Size(243, 38)
        Me.botaoCadastro.TabIndex = 158
        Me.botaoCadastro.Text = "Lançar e imprimir factura"
        Me.botaoCadastro.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(261, 366)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 18)
        Me.Label22.TabIndex = 160
        Me.Label22.Text = "CPS:"
        '
        'textoPU
        '
        Me.textoPU.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPU.Location = New System.Drawing.Point(305, 239)
        Me.textoPU.Name = "textoPU"
        Me.textoPU.Size = New System.Drawing.Size(86, 18)
        Me.textoPU.TabIndex = 147
        Me.textoPU.Text = "0"
        '
        'textoPT
        '
        Me.textoPT.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPT.Location = New System.Drawing.Point(305, 271)
        Me.textoPT.Name = "textoPT"
        Me.textoPT.Size = New System.Drawing.Size(86, 18)
        Me.textoPT.TabIndex = 150
        Me.textoPT.Text = "0"
        '
        'textoDescontoVisualizacao
        '
        Me.textoDescontoVisualizacao.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescontoVisualizacao.Location = New System.Drawing.Point(305, 303)
        Me.textoDescontoVisualizacao.Name = "textoDescontoVisualizacao"
        Me.textoDescontoVisualizacao.Size = New System.Drawing.Size(86, 18)
        Me.textoDescontoVisualizacao.TabIndex = 153
        Me.textoDescontoVisualizacao.Text = "0"
        '
        'textoValorAPAgar
        '
        Me.textoValorAPAgar.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorAPAgar.Location = New System.Drawing.Point(305, 335)
        Me.textoValorAPAgar.Name = "textoValorAPAgar"
        Me.textoValorAPAgar.Size = New System.Drawing.Size(86, 18)
        Me.textoValorAPAgar.TabIndex = 156
        Me.textoValorAPAgar.Text = "0"
        '
        'textoCPS
        '
        Me.textoCPS.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCPS.Location = New System.Drawing.Point(305, 366)
        Me.textoCPS.Name = "textoCPS"
        Me.textoCPS.Size = New System.Drawing.Size(86, 18)
        Me.textoCPS.TabIndex = 161
        Me.textoCPS.Text = "0"
        '
        'legendaEquilíbrio
        '
        Me.legendaEquilíbrio.BackColor = System.Drawing.Color.Red
        Me.legendaEquilíbrio.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaEquilíbrio.Location = New System.Drawing.Point(667, 269)
        Me.legendaEquilíbrio.Name = "legendaEquilíbrio"
        Me.legendaEquilíbrio.Size = New System.Drawing.Size(274, 18)
        Me.legendaEquilíbrio.TabIndex = 163
        Me.legendaEquilíbrio.Text = "Os valores estão desequilibrados"
        '
        'F_Hospedaria_Hospedes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 437)
        Me.Controls.Add(Me.legendaEquilíbrio)
        Me.Controls.Add(Me.textoCPS)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.botaoCadastro)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.textoValorAPAgar)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.textoDescontoVisualizacao)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.textoPT)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.textoPU)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.comboQuarto)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.comboCatrgoriasHospede)
        Me.Controls.Add(Me.ComboCategoriasQuartos)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Hospedaria_Hospedes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "2"
        Me.Text = "F_Hospedaria_Hospedes"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoComentario As System.Windows.Forms.RichTextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoNome As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboTempo As System.Windows.Forms.ComboBox
    Friend WithEvents textoHoraEntrada As System.Windows.Forms.TextBox
    Friend WithEvents textoHoraSaida As System.Windows.Forms.TextBox
    Friend WithEvents textoMinutoSaida As System.Windows.Forms.TextBox
    Friend WithEvents textoMinutoEntrada As System.Windows.Forms.TextBox
    Friend WithEvents comboUnidadeTempo As System.Windows.Forms.ComboBox
    Friend WithEvents ComboCategoriasQuartos As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoBi As System.Windows.Forms.TextBox
    Friend WithEvents comboCatrgoriasHospede As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaHospede As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents textoDataEntrada As System.Windows.Forms.DateTimePicker
    Friend WithEvents textoDataSaida As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comboQuarto As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents textoValorCaixa As System.Windows.Forms.TextBox
    Friend WithEvents textoValorBanco As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents textoValorCliente As System.Windows.Forms.TextBox
    Friend WithEvents botaoCadastro As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEmpresa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCPServico As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoDesconto As System.Windows.Forms.TextBox
    Friend WithEvents textoPU As System.Windows.Forms.Label
    Friend WithEvents textoPT As System.Windows.Forms.Label
    Friend WithEvents textoDescontoVisualizacao As System.Windows.Forms.Label
    Friend WithEvents textoValorAPAgar As System.Windows.Forms.Label
    Friend WithEvents textoCPS As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValoAPagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaEquilíbrio As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
End Class
