<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F001EnderecoDeClientes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F001EnderecoDeClientes))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.botaoAddModelo = New System.Windows.Forms.PictureBox()
        Me.comboCidade = New System.Windows.Forms.ComboBox()
        Me.comboProvincia = New System.Windows.Forms.ComboBox()
        Me.comboPais = New System.Windows.Forms.ComboBox()
        Me.validaPais = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoCodigoPostal = New System.Windows.Forms.TextBox()
        Me.validaPostal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.validaRua = New System.Windows.Forms.Label()
        Me.validaPorta = New System.Windows.Forms.Label()
        Me.validaReferencia = New System.Windows.Forms.Label()
        Me.validaProvincia = New System.Windows.Forms.Label()
        Me.validaCidade = New System.Windows.Forms.Label()
        Me.textoNomeDaRua = New System.Windows.Forms.TextBox()
        Me.textoNumeroDaPorta = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoPontoDeReferencia = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdEndereco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoECancelar = New System.Windows.Forms.Button()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "FuncionarioB32.png")
        Me.ImageList1.Images.SetKeyName(1, "UserInfoA32.png")
        Me.ImageList1.Images.SetKeyName(2, "AnexoA32.png")
        Me.ImageList1.Images.SetKeyName(3, "LapiseiraA32.png")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 424)
        Me.Panel1.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.GroupBox4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 49)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(760, 331)
        Me.Panel4.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.botaoAddModelo)
        Me.GroupBox4.Controls.Add(Me.comboCidade)
        Me.GroupBox4.Controls.Add(Me.comboProvincia)
        Me.GroupBox4.Controls.Add(Me.comboPais)
        Me.GroupBox4.Controls.Add(Me.validaPais)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.textoCodigoPostal)
        Me.GroupBox4.Controls.Add(Me.validaPostal)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.validaRua)
        Me.GroupBox4.Controls.Add(Me.validaPorta)
        Me.GroupBox4.Controls.Add(Me.validaReferencia)
        Me.GroupBox4.Controls.Add(Me.validaProvincia)
        Me.GroupBox4.Controls.Add(Me.validaCidade)
        Me.GroupBox4.Controls.Add(Me.textoNomeDaRua)
        Me.GroupBox4.Controls.Add(Me.textoNumeroDaPorta)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.textoPontoDeReferencia)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(740, 314)
        Me.GroupBox4.TabIndex = 297
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Informação de Contacto"
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(635, 100)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 31)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 318
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(628, 63)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 317
        Me.PictureBox1.TabStop = False
        '
        'botaoAddModelo
        '
        Me.botaoAddModelo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddModelo.Image = CType(resources.GetObject("botaoAddModelo.Image"), System.Drawing.Image)
        Me.botaoAddModelo.Location = New System.Drawing.Point(628, 27)
        Me.botaoAddModelo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoAddModelo.Name = "botaoAddModelo"
        Me.botaoAddModelo.Size = New System.Drawing.Size(32, 31)
        Me.botaoAddModelo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddModelo.TabIndex = 316
        Me.botaoAddModelo.TabStop = False
        '
        'comboCidade
        '
        Me.comboCidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCidade.FormattingEnabled = True
        Me.comboCidade.Location = New System.Drawing.Point(223, 100)
        Me.comboCidade.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.comboCidade.Name = "comboCidade"
        Me.comboCidade.Size = New System.Drawing.Size(397, 29)
        Me.comboCidade.TabIndex = 309
        '
        'comboProvincia
        '
        Me.comboProvincia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProvincia.FormattingEnabled = True
        Me.comboProvincia.Location = New System.Drawing.Point(223, 63)
        Me.comboProvincia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.comboProvincia.Name = "comboProvincia"
        Me.comboProvincia.Size = New System.Drawing.Size(397, 29)
        Me.comboProvincia.TabIndex = 308
        '
        'comboPais
        '
        Me.comboPais.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPais.FormattingEnabled = True
        Me.comboPais.Location = New System.Drawing.Point(223, 27)
        Me.comboPais.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.comboPais.Name = "comboPais"
        Me.comboPais.Size = New System.Drawing.Size(396, 29)
        Me.comboPais.TabIndex = 307
        '
        'validaPais
        '
        Me.validaPais.BackColor = System.Drawing.Color.White
        Me.validaPais.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPais.ForeColor = System.Drawing.Color.Red
        Me.validaPais.Location = New System.Drawing.Point(675, 28)
        Me.validaPais.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.validaPais.Name = "validaPais"
        Me.validaPais.Size = New System.Drawing.Size(51, 26)
        Me.validaPais.TabIndex = 301
        Me.validaPais.Text = "***"
        Me.validaPais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 27)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(201, 31)
        Me.Label3.TabIndex = 300
        Me.Label3.Text = "Pais:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoCodigoPostal
        '
        Me.textoCodigoPostal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoPostal.Location = New System.Drawing.Point(223, 275)
        Me.textoCodigoPostal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoCodigoPostal.Name = "textoCodigoPostal"
        Me.textoCodigoPostal.Size = New System.Drawing.Size(397, 27)
        Me.textoCodigoPostal.TabIndex = 299
        '
        'validaPostal
        '
        Me.validaPostal.BackColor = System.Drawing.Color.White
        Me.validaPostal.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPostal.ForeColor = System.Drawing.Color.Green
        Me.validaPostal.Location = New System.Drawing.Point(629, 275)
        Me.validaPostal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.validaPostal.Name = "validaPostal"
        Me.validaPostal.Size = New System.Drawing.Size(51, 26)
        Me.validaPostal.TabIndex = 298
        Me.validaPostal.Text = "***"
        Me.validaPostal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 275)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(201, 28)
        Me.Label5.TabIndex = 297
        Me.Label5.Text = "Código postal:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 100)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(201, 31)
        Me.Label4.TabIndex = 269
        Me.Label4.Text = "Nome cidade:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaRua
        '
        Me.validaRua.BackColor = System.Drawing.Color.White
        Me.validaRua.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaRua.ForeColor = System.Drawing.Color.Red
        Me.validaRua.Location = New System.Drawing.Point(629, 137)
        Me.validaRua.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.validaRua.Name = "validaRua"
        Me.validaRua.Size = New System.Drawing.Size(51, 28)
        Me.validaRua.TabIndex = 279
        Me.validaRua.Text = "***"
        Me.validaRua.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaPorta
        '
        Me.validaPorta.BackColor = System.Drawing.Color.White
        Me.validaPorta.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPorta.ForeColor = System.Drawing.Color.Red
        Me.validaPorta.Location = New System.Drawing.Point(628, 171)
        Me.validaPorta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.validaPorta.Name = "validaPorta"
        Me.validaPorta.Size = New System.Drawing.Size(51, 28)
        Me.validaPorta.TabIndex = 277
        Me.validaPorta.Text = "***"
        Me.validaPorta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaReferencia
        '
        Me.validaReferencia.BackColor = System.Drawing.Color.White
        Me.validaReferencia.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaReferencia.ForeColor = System.Drawing.Color.Green
        Me.validaReferencia.Location = New System.Drawing.Point(629, 241)
        Me.validaReferencia.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.validaReferencia.Name = "validaReferencia"
        Me.validaReferencia.Size = New System.Drawing.Size(51, 28)
        Me.validaReferencia.TabIndex = 282
        Me.validaReferencia.Text = "***"
        Me.validaReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaProvincia
        '
        Me.validaProvincia.BackColor = System.Drawing.Color.White
        Me.validaProvincia.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaProvincia.ForeColor = System.Drawing.Color.Red
        Me.validaProvincia.Location = New System.Drawing.Point(675, 60)
        Me.validaProvincia.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.validaProvincia.Name = "validaProvincia"
        Me.validaProvincia.Size = New System.Drawing.Size(51, 30)
        Me.validaProvincia.TabIndex = 192
        Me.validaProvincia.Text = "***"
        Me.validaProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaCidade
        '
        Me.validaCidade.BackColor = System.Drawing.Color.White
        Me.validaCidade.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCidade.ForeColor = System.Drawing.Color.Red
        Me.validaCidade.Location = New System.Drawing.Point(675, 100)
        Me.validaCidade.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.validaCidade.Name = "validaCidade"
        Me.validaCidade.Size = New System.Drawing.Size(51, 31)
        Me.validaCidade.TabIndex = 270
        Me.validaCidade.Text = "***"
        Me.validaCidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoNomeDaRua
        '
        Me.textoNomeDaRua.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeDaRua.Location = New System.Drawing.Point(223, 137)
        Me.textoNomeDaRua.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoNomeDaRua.Name = "textoNomeDaRua"
        Me.textoNomeDaRua.Size = New System.Drawing.Size(397, 27)
        Me.textoNomeDaRua.TabIndex = 294
        '
        'textoNumeroDaPorta
        '
        Me.textoNumeroDaPorta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroDaPorta.Location = New System.Drawing.Point(223, 171)
        Me.textoNumeroDaPorta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoNumeroDaPorta.Name = "textoNumeroDaPorta"
        Me.textoNumeroDaPorta.Size = New System.Drawing.Size(397, 27)
        Me.textoNumeroDaPorta.TabIndex = 293
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 241)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 28)
        Me.Label1.TabIndex = 281
        Me.Label1.Text = "Ponto de referência:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPontoDeReferencia
        '
        Me.textoPontoDeReferencia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPontoDeReferencia.Location = New System.Drawing.Point(223, 241)
        Me.textoPontoDeReferencia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoPontoDeReferencia.Name = "textoPontoDeReferencia"
        Me.textoPontoDeReferencia.Size = New System.Drawing.Size(397, 27)
        Me.textoPontoDeReferencia.TabIndex = 290
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 171)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(201, 28)
        Me.Label22.TabIndex = 276
        Me.Label22.Text = "Numero da porta:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 63)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(201, 31)
        Me.Label9.TabIndex = 177
        Me.Label9.Text = "Província:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 137)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(201, 28)
        Me.Label21.TabIndex = 274
        Me.Label21.Text = "Nome da rua:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.StatusStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 380)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(760, 44)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeIdEndereco, Me.ToolStripStatusLabel2, Me.rodapeEntidade, Me.ToolStripStatusLabel1, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel4, Me.rodapePadrao})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 19)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(760, 25)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(86, 20)
        Me.ToolStripStatusLabel3.Text = "  Endereço: "
        '
        'rodapeIdEndereco
        '
        Me.rodapeIdEndereco.Name = "rodapeIdEndereco"
        Me.rodapeIdEndereco.Size = New System.Drawing.Size(46, 20)
        Me.rodapeIdEndereco.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(83, 20)
        Me.ToolStripStatusLabel2.Text = "  Entidade: "
        '
        'rodapeEntidade
        '
        Me.rodapeEntidade.Name = "rodapeEntidade"
        Me.rodapeEntidade.Size = New System.Drawing.Size(46, 20)
        Me.rodapeEntidade.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(70, 20)
        Me.ToolStripStatusLabel1.Text = "  Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(17, 20)
        Me.rodapeCodigoCliente.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(57, 20)
        Me.ToolStripStatusLabel4.Text = "padrao"
        '
        'rodapePadrao
        '
        Me.rodapePadrao.Name = "rodapePadrao"
        Me.rodapePadrao.Size = New System.Drawing.Size(44, 20)
        Me.rodapePadrao.Text = "vazio"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.botaoECancelar)
        Me.Panel2.Controls.Add(Me.botaoGravar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(760, 49)
        Me.Panel2.TabIndex = 0
        '
        'botaoECancelar
        '
        Me.botaoECancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoECancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoECancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoECancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoECancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoECancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoECancelar.Image = CType(resources.GetObject("botaoECancelar.Image"), System.Drawing.Image)
        Me.botaoECancelar.Location = New System.Drawing.Point(163, 4)
        Me.botaoECancelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoECancelar.Name = "botaoECancelar"
        Me.botaoECancelar.Size = New System.Drawing.Size(156, 41)
        Me.botaoECancelar.TabIndex = 42
        Me.botaoECancelar.Text = "Cancelar"
        Me.botaoECancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoECancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoECancelar.UseVisualStyleBackColor = True
        '
        'botaoGravar
        '
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoGravar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGravar.Image = CType(resources.GetObject("botaoGravar.Image"), System.Drawing.Image)
        Me.botaoGravar.Location = New System.Drawing.Point(9, 4)
        Me.botaoGravar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(145, 41)
        Me.botaoGravar.TabIndex = 41
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'F001EnderecoDeClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 424)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "F001EnderecoDeClientes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SIGENTA/Registo de endereço"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoECancelar As System.Windows.Forms.Button
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents textoCodigoPostal As System.Windows.Forms.TextBox
    Friend WithEvents validaPostal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents validaRua As System.Windows.Forms.Label
    Friend WithEvents validaPorta As System.Windows.Forms.Label
    Friend WithEvents validaReferencia As System.Windows.Forms.Label
    Friend WithEvents validaProvincia As System.Windows.Forms.Label
    Friend WithEvents validaCidade As System.Windows.Forms.Label
    Friend WithEvents textoNomeDaRua As System.Windows.Forms.TextBox
    Friend WithEvents textoNumeroDaPorta As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoPontoDeReferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdEndereco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents validaPais As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePadrao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents comboPais As System.Windows.Forms.ComboBox
    Friend WithEvents comboProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents comboCidade As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents botaoAddModelo As System.Windows.Forms.PictureBox
End Class
