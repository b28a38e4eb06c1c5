<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMeuSaldoDiario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMeuSaldoDiario))
        Me.legendaValorInicial = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.legendaValorRecebidoTotal = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.legendaValorRecebidoNoCliente = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.legendaValorRecebidoNoBanco = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.legendaValorRecebidoNaCaixa = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.legendaValorFacurado = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.legendaSaldoFinal = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoPrevisualizar = New System.Windows.Forms.LinkLabel()
        Me.botaoSair = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'legendaValorInicial
        '
        Me.legendaValorInicial.ActiveBorderThickness = 1
        Me.legendaValorInicial.ActiveCornerRadius = 20
        Me.legendaValorInicial.ActiveFillColor = System.Drawing.Color.White
        Me.legendaValorInicial.ActiveForecolor = System.Drawing.Color.Black
        Me.legendaValorInicial.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorInicial.BackColor = System.Drawing.Color.White
        Me.legendaValorInicial.BackgroundImage = CType(resources.GetObject("legendaValorInicial.BackgroundImage"), System.Drawing.Image)
        Me.legendaValorInicial.ButtonText = "Saldo inicial"
        Me.legendaValorInicial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.legendaValorInicial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaValorInicial.Font = New System.Drawing.Font("Century Gothic", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorInicial.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaValorInicial.IdleBorderThickness = 1
        Me.legendaValorInicial.IdleCornerRadius = 20
        Me.legendaValorInicial.IdleFillColor = System.Drawing.Color.White
        Me.legendaValorInicial.IdleForecolor = System.Drawing.Color.Black
        Me.legendaValorInicial.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorInicial.Location = New System.Drawing.Point(3, 22)
        Me.legendaValorInicial.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.legendaValorInicial.Name = "legendaValorInicial"
        Me.legendaValorInicial.Size = New System.Drawing.Size(731, 70)
        Me.legendaValorInicial.TabIndex = 16
        Me.legendaValorInicial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(737, 634)
        Me.Panel1.TabIndex = 17
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 31)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(737, 544)
        Me.Panel4.TabIndex = 19
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 95)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(737, 349)
        Me.Panel7.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.legendaValorRecebidoTotal)
        Me.GroupBox3.Controls.Add(Me.legendaValorRecebidoNoCliente)
        Me.GroupBox3.Controls.Add(Me.legendaValorRecebidoNoBanco)
        Me.GroupBox3.Controls.Add(Me.legendaValorRecebidoNaCaixa)
        Me.GroupBox3.Controls.Add(Me.legendaValorFacurado)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(737, 349)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Valor facturado"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(649, 29)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(64, 51)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 45
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(649, 95)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(64, 51)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 44
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(649, 152)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 51)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 43
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(649, 224)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(649, 289)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(64, 51)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 41
        Me.PictureBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 289)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(235, 51)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "LÍQUIDO:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(235, 51)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "A PRAZO:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 51)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "BANCO:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(235, 51)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "CAIXA:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 51)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "FACTURADO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValorRecebidoTotal
        '
        Me.legendaValorRecebidoTotal.ActiveBorderThickness = 1
        Me.legendaValorRecebidoTotal.ActiveCornerRadius = 20
        Me.legendaValorRecebidoTotal.ActiveFillColor = System.Drawing.Color.White
        Me.legendaValorRecebidoTotal.ActiveForecolor = System.Drawing.Color.Blue
        Me.legendaValorRecebidoTotal.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorRecebidoTotal.BackColor = System.Drawing.Color.White
        Me.legendaValorRecebidoTotal.BackgroundImage = CType(resources.GetObject("legendaValorRecebidoTotal.BackgroundImage"), System.Drawing.Image)
        Me.legendaValorRecebidoTotal.ButtonText = "Falor Recebido"
        Me.legendaValorRecebidoTotal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.legendaValorRecebidoTotal.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorRecebidoTotal.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaValorRecebidoTotal.IdleBorderThickness = 1
        Me.legendaValorRecebidoTotal.IdleCornerRadius = 20
        Me.legendaValorRecebidoTotal.IdleFillColor = System.Drawing.Color.White
        Me.legendaValorRecebidoTotal.IdleForecolor = System.Drawing.Color.Blue
        Me.legendaValorRecebidoTotal.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorRecebidoTotal.Location = New System.Drawing.Point(256, 289)
        Me.legendaValorRecebidoTotal.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.legendaValorRecebidoTotal.Name = "legendaValorRecebidoTotal"
        Me.legendaValorRecebidoTotal.Size = New System.Drawing.Size(384, 51)
        Me.legendaValorRecebidoTotal.TabIndex = 31
        Me.legendaValorRecebidoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaValorRecebidoNoCliente
        '
        Me.legendaValorRecebidoNoCliente.ActiveBorderThickness = 1
        Me.legendaValorRecebidoNoCliente.ActiveCornerRadius = 20
        Me.legendaValorRecebidoNoCliente.ActiveFillColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNoCliente.ActiveForecolor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.legendaValorRecebidoNoCliente.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorRecebidoNoCliente.BackColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNoCliente.BackgroundImage = CType(resources.GetObject("legendaValorRecebidoNoCliente.BackgroundImage"), System.Drawing.Image)
        Me.legendaValorRecebidoNoCliente.ButtonText = "Vendas a Prazo"
        Me.legendaValorRecebidoNoCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.legendaValorRecebidoNoCliente.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorRecebidoNoCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.legendaValorRecebidoNoCliente.IdleBorderThickness = 1
        Me.legendaValorRecebidoNoCliente.IdleCornerRadius = 20
        Me.legendaValorRecebidoNoCliente.IdleFillColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNoCliente.IdleForecolor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.legendaValorRecebidoNoCliente.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorRecebidoNoCliente.Location = New System.Drawing.Point(256, 224)
        Me.legendaValorRecebidoNoCliente.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.legendaValorRecebidoNoCliente.Name = "legendaValorRecebidoNoCliente"
        Me.legendaValorRecebidoNoCliente.Size = New System.Drawing.Size(384, 51)
        Me.legendaValorRecebidoNoCliente.TabIndex = 20
        Me.legendaValorRecebidoNoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaValorRecebidoNoBanco
        '
        Me.legendaValorRecebidoNoBanco.ActiveBorderThickness = 1
        Me.legendaValorRecebidoNoBanco.ActiveCornerRadius = 20
        Me.legendaValorRecebidoNoBanco.ActiveFillColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNoBanco.ActiveForecolor = System.Drawing.Color.Black
        Me.legendaValorRecebidoNoBanco.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorRecebidoNoBanco.BackColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNoBanco.BackgroundImage = CType(resources.GetObject("legendaValorRecebidoNoBanco.BackgroundImage"), System.Drawing.Image)
        Me.legendaValorRecebidoNoBanco.ButtonText = "Pagamento no Banco"
        Me.legendaValorRecebidoNoBanco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.legendaValorRecebidoNoBanco.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorRecebidoNoBanco.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaValorRecebidoNoBanco.IdleBorderThickness = 1
        Me.legendaValorRecebidoNoBanco.IdleCornerRadius = 20
        Me.legendaValorRecebidoNoBanco.IdleFillColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNoBanco.IdleForecolor = System.Drawing.Color.Black
        Me.legendaValorRecebidoNoBanco.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorRecebidoNoBanco.Location = New System.Drawing.Point(256, 152)
        Me.legendaValorRecebidoNoBanco.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.legendaValorRecebidoNoBanco.Name = "legendaValorRecebidoNoBanco"
        Me.legendaValorRecebidoNoBanco.Size = New System.Drawing.Size(384, 51)
        Me.legendaValorRecebidoNoBanco.TabIndex = 19
        Me.legendaValorRecebidoNoBanco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaValorRecebidoNaCaixa
        '
        Me.legendaValorRecebidoNaCaixa.ActiveBorderThickness = 1
        Me.legendaValorRecebidoNaCaixa.ActiveCornerRadius = 20
        Me.legendaValorRecebidoNaCaixa.ActiveFillColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNaCaixa.ActiveForecolor = System.Drawing.Color.Black
        Me.legendaValorRecebidoNaCaixa.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorRecebidoNaCaixa.BackColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNaCaixa.BackgroundImage = CType(resources.GetObject("legendaValorRecebidoNaCaixa.BackgroundImage"), System.Drawing.Image)
        Me.legendaValorRecebidoNaCaixa.ButtonText = "Valor caixa"
        Me.legendaValorRecebidoNaCaixa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.legendaValorRecebidoNaCaixa.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorRecebidoNaCaixa.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaValorRecebidoNaCaixa.IdleBorderThickness = 1
        Me.legendaValorRecebidoNaCaixa.IdleCornerRadius = 20
        Me.legendaValorRecebidoNaCaixa.IdleFillColor = System.Drawing.Color.White
        Me.legendaValorRecebidoNaCaixa.IdleForecolor = System.Drawing.Color.Black
        Me.legendaValorRecebidoNaCaixa.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorRecebidoNaCaixa.Location = New System.Drawing.Point(256, 94)
        Me.legendaValorRecebidoNaCaixa.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.legendaValorRecebidoNaCaixa.Name = "legendaValorRecebidoNaCaixa"
        Me.legendaValorRecebidoNaCaixa.Size = New System.Drawing.Size(384, 51)
        Me.legendaValorRecebidoNaCaixa.TabIndex = 18
        Me.legendaValorRecebidoNaCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaValorFacurado
        '
        Me.legendaValorFacurado.ActiveBorderThickness = 1
        Me.legendaValorFacurado.ActiveCornerRadius = 20
        Me.legendaValorFacurado.ActiveFillColor = System.Drawing.Color.White
        Me.legendaValorFacurado.ActiveForecolor = System.Drawing.Color.RoyalBlue
        Me.legendaValorFacurado.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorFacurado.BackColor = System.Drawing.Color.White
        Me.legendaValorFacurado.BackgroundImage = CType(resources.GetObject("legendaValorFacurado.BackgroundImage"), System.Drawing.Image)
        Me.legendaValorFacurado.ButtonText = "Total facturado"
        Me.legendaValorFacurado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.legendaValorFacurado.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorFacurado.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaValorFacurado.IdleBorderThickness = 1
        Me.legendaValorFacurado.IdleCornerRadius = 20
        Me.legendaValorFacurado.IdleFillColor = System.Drawing.Color.White
        Me.legendaValorFacurado.IdleForecolor = System.Drawing.Color.RoyalBlue
        Me.legendaValorFacurado.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaValorFacurado.Location = New System.Drawing.Point(256, 29)
        Me.legendaValorFacurado.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.legendaValorFacurado.Name = "legendaValorFacurado"
        Me.legendaValorFacurado.Size = New System.Drawing.Size(384, 51)
        Me.legendaValorFacurado.TabIndex = 17
        Me.legendaValorFacurado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GroupBox2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 444)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(737, 100)
        Me.Panel6.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.legendaSaldoFinal)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(737, 100)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Saldo final"
        '
        'legendaSaldoFinal
        '
        Me.legendaSaldoFinal.ActiveBorderThickness = 1
        Me.legendaSaldoFinal.ActiveCornerRadius = 20
        Me.legendaSaldoFinal.ActiveFillColor = System.Drawing.Color.White
        Me.legendaSaldoFinal.ActiveForecolor = System.Drawing.Color.Black
        Me.legendaSaldoFinal.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaSaldoFinal.BackColor = System.Drawing.Color.White
        Me.legendaSaldoFinal.BackgroundImage = CType(resources.GetObject("legendaSaldoFinal.BackgroundImage"), System.Drawing.Image)
        Me.legendaSaldoFinal.ButtonText = "Saldo final"
        Me.legendaSaldoFinal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.legendaSaldoFinal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaSaldoFinal.Font = New System.Drawing.Font("Century Gothic", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSaldoFinal.ForeColor = System.Drawing.Color.SeaGreen
        Me.legendaSaldoFinal.IdleBorderThickness = 1
        Me.legendaSaldoFinal.IdleCornerRadius = 20
        Me.legendaSaldoFinal.IdleFillColor = System.Drawing.Color.White
        Me.legendaSaldoFinal.IdleForecolor = System.Drawing.Color.Black
        Me.legendaSaldoFinal.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaSaldoFinal.Location = New System.Drawing.Point(3, 22)
        Me.legendaSaldoFinal.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.legendaSaldoFinal.Name = "legendaSaldoFinal"
        Me.legendaSaldoFinal.Size = New System.Drawing.Size(731, 75)
        Me.legendaSaldoFinal.TabIndex = 17
        Me.legendaSaldoFinal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(737, 95)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.legendaValorInicial)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(737, 95)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Saldo inicial"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.botaoPrevisualizar)
        Me.Panel3.Controls.Add(Me.botaoSair)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 575)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(737, 59)
        Me.Panel3.TabIndex = 18
        '
        'botaoPrevisualizar
        '
        Me.botaoPrevisualizar.AutoSize = True
        Me.botaoPrevisualizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoPrevisualizar.Location = New System.Drawing.Point(12, 7)
        Me.botaoPrevisualizar.Name = "botaoPrevisualizar"
        Me.botaoPrevisualizar.Size = New System.Drawing.Size(97, 16)
        Me.botaoPrevisualizar.TabIndex = 43
        Me.botaoPrevisualizar.TabStop = True
        Me.botaoPrevisualizar.Text = "Pré - Visualizar"
        '
        'botaoSair
        '
        Me.botaoSair.ActiveBorderThickness = 1
        Me.botaoSair.ActiveCornerRadius = 20
        Me.botaoSair.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoSair.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSair.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSair.BackColor = System.Drawing.Color.White
        Me.botaoSair.BackgroundImage = CType(resources.GetObject("botaoSair.BackgroundImage"), System.Drawing.Image)
        Me.botaoSair.ButtonText = "OK, Compreendi"
        Me.botaoSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSair.IdleBorderThickness = 1
        Me.botaoSair.IdleCornerRadius = 20
        Me.botaoSair.IdleFillColor = System.Drawing.Color.White
        Me.botaoSair.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoSair.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSair.Location = New System.Drawing.Point(416, 5)
        Me.botaoSair.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(315, 51)
        Me.botaoSair.TabIndex = 42
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(737, 31)
        Me.Panel2.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(737, 31)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "RUSUMO DIÁRIO DO CAIXA"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmMeuSaldoDiario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 634)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmMeuSaldoDiario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "O MEU CAIXA DE HOJE"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents legendaValorInicial As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaValorRecebidoNaCaixa As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaValorFacurado As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaSaldoFinal As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaValorRecebidoNoCliente As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaValorRecebidoNoBanco As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaValorRecebidoTotal As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents botaoSair As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoPrevisualizar As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
