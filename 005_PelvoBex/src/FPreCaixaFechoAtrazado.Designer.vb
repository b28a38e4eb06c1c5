<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPreCaixaFechoAtrazado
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FPreCaixaFechoAtrazado))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntradasCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntradasBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntradasTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaidasCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaidasTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaidasBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaldoInicialCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaldoInicialBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaldoInicialTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeId = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeHojeTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeHojeBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeHojeCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoLegendaEstado = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.legendaSaldoDeAmanha = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.selectorBanco = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.legendaSaldoDeHoje = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.BunifuCustomLabel3 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.textoSaidas = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.BunifuCustomLabel4 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.textoEntradas = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.texto = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.legendaSaldoDeOntem = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoFecharCaixa = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.legendaDataDestaCaixa = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.textoTítulo = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(495, 422)
        Me.Panel1.TabIndex = 31
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.rodape2)
        Me.Panel4.Controls.Add(Me.rodape3)
        Me.Panel4.Controls.Add(Me.rodape4)
        Me.Panel4.Controls.Add(Me.textoLegendaEstado)
        Me.Panel4.Controls.Add(Me.GroupBox3)
        Me.Panel4.Controls.Add(Me.selectorBanco)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 43)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(491, 317)
        Me.Panel4.TabIndex = 2
        '
        'rodape2
        '
        Me.rodape2.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel26, Me.ToolStripStatusLabel12, Me.rodapeEntradasCaixa, Me.ToolStripStatusLabel14, Me.rodapeEntradasBanco, Me.ToolStripStatusLabel18, Me.rodapeEntradasTotal, Me.ToolStripStatusLabel13, Me.ToolStripStatusLabel20, Me.rodapeSaidasCaixa})
        Me.rodape2.Location = New System.Drawing.Point(0, 251)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(491, 22)
        Me.rodape2.TabIndex = 57
        Me.rodape2.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel26.Text = "ENTRADAS:"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel12.Text = "  Caixa: "
        '
        'rodapeEntradasCaixa
        '
        Me.rodapeEntradasCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEntradasCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeEntradasCaixa.Name = "rodapeEntradasCaixa"
        Me.rodapeEntradasCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEntradasCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel14.Text = "  Banco: "
        '
        'rodapeEntradasBanco
        '
        Me.rodapeEntradasBanco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEntradasBanco.ForeColor = System.Drawing.Color.Red
        Me.rodapeEntradasBanco.Name = "rodapeEntradasBanco"
        Me.rodapeEntradasBanco.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEntradasBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel18.Text = "  Total: "
        '
        'rodapeEntradasTotal
        '
        Me.rodapeEntradasTotal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEntradasTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEntradasTotal.Name = "rodapeEntradasTotal"
        Me.rodapeEntradasTotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEntradasTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel13.Text = "       SAÍDAS:  "
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel20.Text = "  Caixa: "
        '
        'rodapeSaidasCaixa
        '
        Me.rodapeSaidasCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaidasCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeSaidasCaixa.Name = "rodapeSaidasCaixa"
        Me.rodapeSaidasCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeSaidasCaixa.Text = "Vazio"
        '
        'rodape3
        '
        Me.rodape3.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel24, Me.rodapeSaidasTotal, Me.ToolStripStatusLabel22, Me.rodapeSaidasBanco, Me.ToolStripStatusLabel11, Me.ToolStripStatusLabel15, Me.rodapeSaldoInicialCaixa, Me.ToolStripStatusLabel17, Me.rodapeSaldoInicialBanco, Me.ToolStripStatusLabel5, Me.rodapeSaldoInicialTotal})
        Me.rodape3.Location = New System.Drawing.Point(0, 273)
        Me.rodape3.Name = "rodape3"
        Me.rodape3.Size = New System.Drawing.Size(491, 22)
        Me.rodape3.TabIndex = 56
        Me.rodape3.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel24.Text = "  Total: "
        '
        'rodapeSaidasTotal
        '
        Me.rodapeSaidasTotal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaidasTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeSaidasTotal.Name = "rodapeSaidasTotal"
        Me.rodapeSaidasTotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeSaidasTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel22.Text = "  Banco (Hoje): "
        '
        'rodapeSaidasBanco
        '
        Me.rodapeSaidasBanco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaidasBanco.ForeColor = System.Drawing.Color.Red
        Me.rodapeSaidasBanco.Name = "rodapeSaidasBanco"
        Me.rodapeSaidasBanco.Size = New System.Drawing.Size(34, 17)
        Me.rodapeSaidasBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel11.Text = "ONTEM -> "
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel15.Text = "Caixa:"
        '
        'rodapeSaldoInicialCaixa
        '
        Me.rodapeSaldoInicialCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaldoInicialCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeSaldoInicialCaixa.Name = "rodapeSaldoInicialCaixa"
        Me.rodapeSaldoInicialCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeSaldoInicialCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel17.Text = "Banco: "
        '
        'rodapeSaldoInicialBanco
        '
        Me.rodapeSaldoInicialBanco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaldoInicialBanco.ForeColor = System.Drawing.Color.Red
        Me.rodapeSaldoInicialBanco.Name = "rodapeSaldoInicialBanco"
        Me.rodapeSaldoInicialBanco.Size = New System.Drawing.Size(34, 17)
        Me.rodapeSaldoInicialBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel5.Text = "Total: "
        '
        'rodapeSaldoInicialTotal
        '
        Me.rodapeSaldoInicialTotal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaldoInicialTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeSaldoInicialTotal.Name = "rodapeSaldoInicialTotal"
        Me.rodapeSaldoInicialTotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeSaldoInicialTotal.Text = "Vazio"
        '
        'rodape4
        '
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeId, Me.ToolStripStatusLabel4, Me.rodapeData, Me.ToolStripStatusLabel10, Me.rodapeHojeTotal, Me.ToolStripStatusLabel8, Me.rodapeHojeBanco, Me.ToolStripStatusLabel6, Me.rodapeHojeCaixa})
        Me.rodape4.Location = New System.Drawing.Point(0, 295)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(491, 22)
        Me.rodape4.TabIndex = 55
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
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel10.Text = "Total: "
        '
        'rodapeHojeTotal
        '
        Me.rodapeHojeTotal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeHojeTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeHojeTotal.Name = "rodapeHojeTotal"
        Me.rodapeHojeTotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeHojeTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel8.Text = "Banco: "
        '
        'rodapeHojeBanco
        '
        Me.rodapeHojeBanco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeHojeBanco.ForeColor = System.Drawing.Color.Red
        Me.rodapeHojeBanco.Name = "rodapeHojeBanco"
        Me.rodapeHojeBanco.Size = New System.Drawing.Size(34, 17)
        Me.rodapeHojeBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel6.Text = "Caixa: "
        '
        'rodapeHojeCaixa
        '
        Me.rodapeHojeCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeHojeCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeHojeCaixa.Name = "rodapeHojeCaixa"
        Me.rodapeHojeCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeHojeCaixa.Text = "Vazio"
        '
        'textoLegendaEstado
        '
        Me.textoLegendaEstado.BackColor = System.Drawing.Color.White
        Me.textoLegendaEstado.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLegendaEstado.Location = New System.Drawing.Point(3, 176)
        Me.textoLegendaEstado.Name = "textoLegendaEstado"
        Me.textoLegendaEstado.Size = New System.Drawing.Size(462, 61)
        Me.textoLegendaEstado.TabIndex = 53
        Me.textoLegendaEstado.Text = "Notamos que no dia anterioar, a caixa não foi fechada. Deve ichá-la agora"
        Me.textoLegendaEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.legendaSaldoDeAmanha)
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(231, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(234, 50)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "3 - Saldo que transita"
        '
        'legendaSaldoDeAmanha
        '
        Me.legendaSaldoDeAmanha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaSaldoDeAmanha.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoDeAmanha.Location = New System.Drawing.Point(3, 19)
        Me.legendaSaldoDeAmanha.Name = "legendaSaldoDeAmanha"
        Me.legendaSaldoDeAmanha.Size = New System.Drawing.Size(228, 28)
        Me.legendaSaldoDeAmanha.TabIndex = 47
        Me.legendaSaldoDeAmanha.Text = "3.250.450.000,00"
        Me.legendaSaldoDeAmanha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'selectorBanco
        '
        Me.selectorBanco.AutoSize = True
        Me.selectorBanco.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorBanco.Location = New System.Drawing.Point(309, 141)
        Me.selectorBanco.Name = "selectorBanco"
        Me.selectorBanco.Size = New System.Drawing.Size(138, 24)
        Me.selectorBanco.TabIndex = 47
        Me.selectorBanco.Text = "Incluir o Banco"
        Me.selectorBanco.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.legendaSaldoDeHoje)
        Me.GroupBox2.Controls.Add(Me.BunifuCustomLabel3)
        Me.GroupBox2.Controls.Add(Me.textoSaidas)
        Me.GroupBox2.Controls.Add(Me.BunifuCustomLabel4)
        Me.GroupBox2.Controls.Add(Me.textoEntradas)
        Me.GroupBox2.Controls.Add(Me.texto)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 62)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(285, 109)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "2 - Saldo do dia"
        '
        'legendaSaldoDeHoje
        '
        Me.legendaSaldoDeHoje.BackColor = System.Drawing.Color.Transparent
        Me.legendaSaldoDeHoje.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoDeHoje.ForeColor = System.Drawing.Color.Blue
        Me.legendaSaldoDeHoje.Location = New System.Drawing.Point(101, 79)
        Me.legendaSaldoDeHoje.Name = "legendaSaldoDeHoje"
        Me.legendaSaldoDeHoje.Size = New System.Drawing.Size(178, 21)
        Me.legendaSaldoDeHoje.TabIndex = 52
        Me.legendaSaldoDeHoje.Text = "Vazio"
        Me.legendaSaldoDeHoje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuCustomLabel3
        '
        Me.BunifuCustomLabel3.BackColor = System.Drawing.Color.Transparent
        Me.BunifuCustomLabel3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel3.Location = New System.Drawing.Point(6, 79)
        Me.BunifuCustomLabel3.Name = "BunifuCustomLabel3"
        Me.BunifuCustomLabel3.Size = New System.Drawing.Size(89, 21)
        Me.BunifuCustomLabel3.TabIndex = 51
        Me.BunifuCustomLabel3.Text = "Saldo:"
        Me.BunifuCustomLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoSaidas
        '
        Me.textoSaidas.BackColor = System.Drawing.Color.Transparent
        Me.textoSaidas.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSaidas.ForeColor = System.Drawing.Color.Red
        Me.textoSaidas.Location = New System.Drawing.Point(101, 52)
        Me.textoSaidas.Name = "textoSaidas"
        Me.textoSaidas.Size = New System.Drawing.Size(178, 21)
        Me.textoSaidas.TabIndex = 50
        Me.textoSaidas.Text = "Vazio"
        Me.textoSaidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuCustomLabel4
        '
        Me.BunifuCustomLabel4.BackColor = System.Drawing.Color.Transparent
        Me.BunifuCustomLabel4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel4.Location = New System.Drawing.Point(6, 52)
        Me.BunifuCustomLabel4.Name = "BunifuCustomLabel4"
        Me.BunifuCustomLabel4.Size = New System.Drawing.Size(89, 21)
        Me.BunifuCustomLabel4.TabIndex = 49
        Me.BunifuCustomLabel4.Text = "Saídas:"
        Me.BunifuCustomLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoEntradas
        '
        Me.textoEntradas.BackColor = System.Drawing.Color.Transparent
        Me.textoEntradas.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEntradas.ForeColor = System.Drawing.Color.Green
        Me.textoEntradas.Location = New System.Drawing.Point(101, 25)
        Me.textoEntradas.Name = "textoEntradas"
        Me.textoEntradas.Size = New System.Drawing.Size(178, 21)
        Me.textoEntradas.TabIndex = 48
        Me.textoEntradas.Text = "250.000,00"
        Me.textoEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'texto
        '
        Me.texto.BackColor = System.Drawing.Color.Transparent
        Me.texto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texto.Location = New System.Drawing.Point(6, 25)
        Me.texto.Name = "texto"
        Me.texto.Size = New System.Drawing.Size(89, 21)
        Me.texto.TabIndex = 47
        Me.texto.Text = "Entradas:"
        Me.texto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.legendaSaldoDeOntem)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(211, 50)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "1 - Saldo Inicial"
        '
        'legendaSaldoDeOntem
        '
        Me.legendaSaldoDeOntem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaSaldoDeOntem.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoDeOntem.Location = New System.Drawing.Point(3, 19)
        Me.legendaSaldoDeOntem.Name = "legendaSaldoDeOntem"
        Me.legendaSaldoDeOntem.Size = New System.Drawing.Size(205, 28)
        Me.legendaSaldoDeOntem.TabIndex = 47
        Me.legendaSaldoDeOntem.Text = "3.250.450.000,00"
        Me.legendaSaldoDeOntem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.botaoFecharCaixa)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 360)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(491, 58)
        Me.Panel3.TabIndex = 1
        '
        'botaoFecharCaixa
        '
        Me.botaoFecharCaixa.ActiveBorderThickness = 1
        Me.botaoFecharCaixa.ActiveCornerRadius = 20
        Me.botaoFecharCaixa.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoFecharCaixa.ActiveForecolor = System.Drawing.Color.White
        Me.botaoFecharCaixa.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoFecharCaixa.BackColor = System.Drawing.Color.White
        Me.botaoFecharCaixa.BackgroundImage = CType(resources.GetObject("botaoFecharCaixa.BackgroundImage"), System.Drawing.Image)
        Me.botaoFecharCaixa.ButtonText = "FECHAR CAIXA"
        Me.botaoFecharCaixa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoFecharCaixa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoFecharCaixa.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoFecharCaixa.IdleBorderThickness = 1
        Me.botaoFecharCaixa.IdleCornerRadius = 20
        Me.botaoFecharCaixa.IdleFillColor = System.Drawing.Color.White
        Me.botaoFecharCaixa.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoFecharCaixa.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoFecharCaixa.Location = New System.Drawing.Point(150, 5)
        Me.botaoFecharCaixa.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.botaoFecharCaixa.Name = "botaoFecharCaixa"
        Me.botaoFecharCaixa.Size = New System.Drawing.Size(195, 51)
        Me.botaoFecharCaixa.TabIndex = 45
        Me.botaoFecharCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelTopo
        '
        Me.panelTopo.BackColor = System.Drawing.Color.White
        Me.panelTopo.Controls.Add(Me.legendaDataDestaCaixa)
        Me.panelTopo.Controls.Add(Me.textoTítulo)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(491, 43)
        Me.panelTopo.TabIndex = 0
        '
        'legendaDataDestaCaixa
        '
        Me.legendaDataDestaCaixa.BackColor = System.Drawing.Color.White
        Me.legendaDataDestaCaixa.Dock = System.Windows.Forms.DockStyle.Right
        Me.legendaDataDestaCaixa.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataDestaCaixa.Location = New System.Drawing.Point(341, 0)
        Me.legendaDataDestaCaixa.Name = "legendaDataDestaCaixa"
        Me.legendaDataDestaCaixa.Size = New System.Drawing.Size(150, 43)
        Me.legendaDataDestaCaixa.TabIndex = 55
        Me.legendaDataDestaCaixa.Text = "Data"
        Me.legendaDataDestaCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTítulo
        '
        Me.textoTítulo.BackColor = System.Drawing.Color.White
        Me.textoTítulo.Dock = System.Windows.Forms.DockStyle.Left
        Me.textoTítulo.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTítulo.Location = New System.Drawing.Point(0, 0)
        Me.textoTítulo.Name = "textoTítulo"
        Me.textoTítulo.Size = New System.Drawing.Size(319, 43)
        Me.textoTítulo.TabIndex = 54
        Me.textoTítulo.Text = "FECHO DA CAIXA ANTERIOR:"
        Me.textoTítulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BomA32.png")
        Me.ImageList1.Images.SetKeyName(1, "Informacao32.png")
        '
        'FPreCaixaFechoAtrazado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 422)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FPreCaixaFechoAtrazado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Fecho de caixa"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.panelTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoFecharCaixa As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaSaldoDeOntem As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaSaldoDeAmanha As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents texto As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents textoSaidas As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents BunifuCustomLabel4 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents textoEntradas As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents legendaSaldoDeHoje As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents BunifuCustomLabel3 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents textoLegendaEstado As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents selectorBanco As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents textoTítulo As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel26 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEntradasCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEntradasBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEntradasTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaidasCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaldoInicialCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaldoInicialBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaldoInicialTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeId As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaDataDestaCaixa As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHojeTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHojeBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHojeCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaidasTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel22 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaidasBanco As System.Windows.Forms.ToolStripStatusLabel
End Class
