<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPreFactura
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreFactura))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaClienteCorrente = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.botaoContinuar = New System.Windows.Forms.Button()
        Me.legnadaNome = New System.Windows.Forms.Label()
        Me.panelBaixo = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.botaoLimiteDeCredito = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaVolumeDeCreditoConcedido = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.legendaCreditoActual = New System.Windows.Forms.Label()
        Me.legendaVolumeDeCreditoDisponivel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVolumeCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel32 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel33 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoClienteDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeReurente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoModulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.botaoBuscarCliente = New System.Windows.Forms.LinkLabel()
        Me.comboClientes = New System.Windows.Forms.ComboBox()
        Me.paginaNooCliente = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.validaPais = New System.Windows.Forms.Label()
        Me.validaProvincia = New System.Windows.Forms.Label()
        Me.validaCidade = New System.Windows.Forms.Label()
        Me.textoEndereco = New System.Windows.Forms.Label()
        Me.validaPorta = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.textoPorta = New System.Windows.Forms.TextBox()
        Me.validaRua = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.textoRua = New System.Windows.Forms.TextBox()
        Me.botaoBuscaProvincia = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.comboProvincia = New System.Windows.Forms.ComboBox()
        Me.botaoBuscaPais = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.comboPais = New System.Windows.Forms.ComboBox()
        Me.botaoBuscaCidade = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboCidade = New System.Windows.Forms.ComboBox()
        Me.validaLimiteCredito = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoLimiteDeCredito = New System.Windows.Forms.TextBox()
        Me.validaNome2 = New System.Windows.Forms.Label()
        Me.validaNif = New System.Windows.Forms.Label()
        Me.validaTelefone = New System.Windows.Forms.Label()
        Me.validaCategoria = New System.Windows.Forms.Label()
        Me.legendaValidaNovoRegisto = New System.Windows.Forms.Label()
        Me.botaoAddModelo = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comboCategoria = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.textoTelefone = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoNif = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.comboTipoDeContabilidade = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaClienteCorrente.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.panelBaixo.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.paginaNooCliente.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.botaoBuscaProvincia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoBuscaPais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoBuscaCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(667, 477)
        Me.Panel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaClienteCorrente)
        Me.TabControl1.Controls.Add(Me.paginaNooCliente)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.ItemSize = New System.Drawing.Size(62, 22)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(667, 477)
        Me.TabControl1.TabIndex = 0
        '
        'paginaClienteCorrente
        '
        Me.paginaClienteCorrente.Controls.Add(Me.Panel2)
        Me.paginaClienteCorrente.ImageIndex = 1
        Me.paginaClienteCorrente.Location = New System.Drawing.Point(4, 26)
        Me.paginaClienteCorrente.Name = "paginaClienteCorrente"
        Me.paginaClienteCorrente.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaClienteCorrente.Size = New System.Drawing.Size(620, 373)
        Me.paginaClienteCorrente.TabIndex = 0
        Me.paginaClienteCorrente.Text = "CLIENTE CORRENTE"
        Me.paginaClienteCorrente.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(614, 367)
        Me.Panel2.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.panelBaixo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(614, 305)
        Me.Panel4.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.botaoCancelar)
        Me.Panel6.Controls.Add(Me.botaoContinuar)
        Me.Panel6.Controls.Add(Me.legnadaNome)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(453, 305)
        Me.Panel6.TabIndex = 216
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelar.Image = CType(resources.GetObject("botaoCancelar.Image"), System.Drawing.Image)
        Me.botaoCancelar.Location = New System.Drawing.Point(104, 103)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(120, 37)
        Me.botaoCancelar.TabIndex = 213
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'botaoContinuar
        '
        Me.botaoContinuar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoContinuar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoContinuar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoContinuar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoContinuar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoContinuar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoContinuar.Image = CType(resources.GetObject("botaoContinuar.Image"), System.Drawing.Image)
        Me.botaoContinuar.Location = New System.Drawing.Point(230, 103)
        Me.botaoContinuar.Name = "botaoContinuar"
        Me.botaoContinuar.Size = New System.Drawing.Size(120, 37)
        Me.botaoContinuar.TabIndex = 212
        Me.botaoContinuar.Text = "Continuar"
        Me.botaoContinuar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoContinuar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoContinuar.UseVisualStyleBackColor = True
        '
        'legnadaNome
        '
        Me.legnadaNome.BackColor = System.Drawing.Color.Transparent
        Me.legnadaNome.Dock = System.Windows.Forms.DockStyle.Top
        Me.legnadaNome.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legnadaNome.ForeColor = System.Drawing.Color.Blue
        Me.legnadaNome.Location = New System.Drawing.Point(0, 0)
        Me.legnadaNome.Name = "legnadaNome"
        Me.legnadaNome.Size = New System.Drawing.Size(453, 75)
        Me.legnadaNome.TabIndex = 19
        Me.legnadaNome.Text = "Nome:"
        Me.legnadaNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelBaixo
        '
        Me.panelBaixo.Controls.Add(Me.LinkLabel1)
        Me.panelBaixo.Controls.Add(Me.botaoLimiteDeCredito)
        Me.panelBaixo.Controls.Add(Me.Label3)
        Me.panelBaixo.Controls.Add(Me.legendaVolumeDeCreditoConcedido)
        Me.panelBaixo.Controls.Add(Me.Label5)
        Me.panelBaixo.Controls.Add(Me.legendaCreditoActual)
        Me.panelBaixo.Controls.Add(Me.legendaVolumeDeCreditoDisponivel)
        Me.panelBaixo.Controls.Add(Me.Label4)
        Me.panelBaixo.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelBaixo.Location = New System.Drawing.Point(453, 0)
        Me.panelBaixo.Name = "panelBaixo"
        Me.panelBaixo.Size = New System.Drawing.Size(161, 305)
        Me.panelBaixo.TabIndex = 215
        Me.panelBaixo.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(10, 225)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(115, 13)
        Me.LinkLabel1.TabIndex = 18
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Editar dados do cliente"
        '
        'botaoLimiteDeCredito
        '
        Me.botaoLimiteDeCredito.AutoSize = True
        Me.botaoLimiteDeCredito.Location = New System.Drawing.Point(10, 178)
        Me.botaoLimiteDeCredito.Name = "botaoLimiteDeCredito"
        Me.botaoLimiteDeCredito.Size = New System.Drawing.Size(119, 13)
        Me.botaoLimiteDeCredito.TabIndex = 17
        Me.botaoLimiteDeCredito.TabStop = True
        Me.botaoLimiteDeCredito.Text = "Editar o limite de crédito"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Crédito Máximo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaVolumeDeCreditoConcedido
        '
        Me.legendaVolumeDeCreditoConcedido.BackColor = System.Drawing.Color.Transparent
        Me.legendaVolumeDeCreditoConcedido.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaVolumeDeCreditoConcedido.ForeColor = System.Drawing.Color.Blue
        Me.legendaVolumeDeCreditoConcedido.Location = New System.Drawing.Point(3, 22)
        Me.legendaVolumeDeCreditoConcedido.Name = "legendaVolumeDeCreditoConcedido"
        Me.legendaVolumeDeCreditoConcedido.Size = New System.Drawing.Size(153, 16)
        Me.legendaVolumeDeCreditoConcedido.TabIndex = 12
        Me.legendaVolumeDeCreditoConcedido.Text = "Vazio"
        Me.legendaVolumeDeCreditoConcedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Crédito actual:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaCreditoActual
        '
        Me.legendaCreditoActual.BackColor = System.Drawing.Color.Transparent
        Me.legendaCreditoActual.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCreditoActual.ForeColor = System.Drawing.Color.Red
        Me.legendaCreditoActual.Location = New System.Drawing.Point(7, 68)
        Me.legendaCreditoActual.Name = "legendaCreditoActual"
        Me.legendaCreditoActual.Size = New System.Drawing.Size(149, 16)
        Me.legendaCreditoActual.TabIndex = 16
        Me.legendaCreditoActual.Text = "Vazio"
        Me.legendaCreditoActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaVolumeDeCreditoDisponivel
        '
        Me.legendaVolumeDeCreditoDisponivel.BackColor = System.Drawing.Color.Transparent
        Me.legendaVolumeDeCreditoDisponivel.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaVolumeDeCreditoDisponivel.ForeColor = System.Drawing.Color.Green
        Me.legendaVolumeDeCreditoDisponivel.Location = New System.Drawing.Point(10, 113)
        Me.legendaVolumeDeCreditoDisponivel.Name = "legendaVolumeDeCreditoDisponivel"
        Me.legendaVolumeDeCreditoDisponivel.Size = New System.Drawing.Size(146, 16)
        Me.legendaVolumeDeCreditoDisponivel.TabIndex = 14
        Me.legendaVolumeDeCreditoDisponivel.Text = "Vazio"
        Me.legendaVolumeDeCreditoDisponivel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(146, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Disponível:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Rodape5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 341)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(614, 26)
        Me.Panel3.TabIndex = 1
        '
        'Rodape5
        '
        Me.Rodape5.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel31, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel32, Me.rodapeCreditoActual, Me.ToolStripStatusLabel33, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel13, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel1, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel3, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel4, Me.rodapeReurente, Me.ToolStripStatusLabel2, Me.rodapeCodigoModulo, Me.ToolStripStatusLabel5, Me.rodapeEhProforma})
        Me.Rodape5.Location = New System.Drawing.Point(0, 4)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Size = New System.Drawing.Size(614, 22)
        Me.Rodape5.TabIndex = 239
        Me.Rodape5.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel31
        '
        Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
        Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel31.Text = "Vol. Crédito: "
        '
        'rodapeVolumeCredito
        '
        Me.rodapeVolumeCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVolumeCredito.ForeColor = System.Drawing.Color.Red
        Me.rodapeVolumeCredito.Name = "rodapeVolumeCredito"
        Me.rodapeVolumeCredito.Size = New System.Drawing.Size(10, 17)
        Me.rodapeVolumeCredito.Text = "0"
        '
        'ToolStripStatusLabel32
        '
        Me.ToolStripStatusLabel32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel32.Name = "ToolStripStatusLabel32"
        Me.ToolStripStatusLabel32.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel32.Text = "Crédito actual: "
        '
        'rodapeCreditoActual
        '
        Me.rodapeCreditoActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoActual.ForeColor = System.Drawing.Color.Green
        Me.rodapeCreditoActual.Name = "rodapeCreditoActual"
        Me.rodapeCreditoActual.Size = New System.Drawing.Size(13, 17)
        Me.rodapeCreditoActual.Text = "0"
        '
        'ToolStripStatusLabel33
        '
        Me.ToolStripStatusLabel33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel33.Name = "ToolStripStatusLabel33"
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(104, 17)
        Me.ToolStripStatusLabel33.Text = "Crédito máx disponível: "
        '
        'rodapeCreditoClienteDisponivel
        '
        Me.rodapeCreditoClienteDisponivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoClienteDisponivel.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCreditoClienteDisponivel.Name = "rodapeCreditoClienteDisponivel"
        Me.rodapeCreditoClienteDisponivel.Size = New System.Drawing.Size(10, 17)
        Me.rodapeCreditoClienteDisponivel.Text = "0"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel13.Text = "  Id Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(29, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel1.Text = "Tipo Doc:"
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(29, 17)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel3.Text = "IdCat: "
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoria.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Size = New System.Drawing.Size(27, 17)
        Me.rodapeCodigoCategoria.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel4.Text = "Requerente: "
        '
        'rodapeReurente
        '
        Me.rodapeReurente.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeReurente.ForeColor = System.Drawing.Color.Blue
        Me.rodapeReurente.Name = "rodapeReurente"
        Me.rodapeReurente.Size = New System.Drawing.Size(30, 17)
        Me.rodapeReurente.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel2.Text = "Módulo: "
        '
        'rodapeCodigoModulo
        '
        Me.rodapeCodigoModulo.Name = "rodapeCodigoModulo"
        Me.rodapeCodigoModulo.Size = New System.Drawing.Size(17, 17)
        Me.rodapeCodigoModulo.Text = "VD"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(46, 13)
        Me.ToolStripStatusLabel5.Text = "É proforma: "
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(26, 13)
        Me.rodapeEhProforma.Text = "False"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.botaoBuscarCliente)
        Me.Panel5.Controls.Add(Me.comboClientes)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(614, 36)
        Me.Panel5.TabIndex = 0
        '
        'botaoBuscarCliente
        '
        Me.botaoBuscarCliente.AutoSize = True
        Me.botaoBuscarCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoBuscarCliente.Location = New System.Drawing.Point(541, 11)
        Me.botaoBuscarCliente.Name = "botaoBuscarCliente"
        Me.botaoBuscarCliente.Size = New System.Drawing.Size(50, 16)
        Me.botaoBuscarCliente.TabIndex = 7
        Me.botaoBuscarCliente.TabStop = True
        Me.botaoBuscarCliente.Text = "Buscar"
        '
        'comboClientes
        '
        Me.comboClientes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboClientes.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboClientes.BackColor = System.Drawing.SystemColors.Info
        Me.comboClientes.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboClientes.FormattingEnabled = True
        Me.comboClientes.Location = New System.Drawing.Point(4, 4)
        Me.comboClientes.Name = "comboClientes"
        Me.comboClientes.Size = New System.Drawing.Size(531, 29)
        Me.comboClientes.TabIndex = 6
        '
        'paginaNooCliente
        '
        Me.paginaNooCliente.Controls.Add(Me.GroupBox1)
        Me.paginaNooCliente.ImageIndex = 0
        Me.paginaNooCliente.Location = New System.Drawing.Point(4, 26)
        Me.paginaNooCliente.Name = "paginaNooCliente"
        Me.paginaNooCliente.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaNooCliente.Size = New System.Drawing.Size(659, 447)
        Me.paginaNooCliente.TabIndex = 1
        Me.paginaNooCliente.Text = "NOVO CLIENTE"
        Me.paginaNooCliente.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.comboTipoDeContabilidade)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.validaPais)
        Me.GroupBox1.Controls.Add(Me.validaProvincia)
        Me.GroupBox1.Controls.Add(Me.validaCidade)
        Me.GroupBox1.Controls.Add(Me.textoEndereco)
        Me.GroupBox1.Controls.Add(Me.validaPorta)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.textoPorta)
        Me.GroupBox1.Controls.Add(Me.validaRua)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.textoRua)
        Me.GroupBox1.Controls.Add(Me.botaoBuscaProvincia)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.comboProvincia)
        Me.GroupBox1.Controls.Add(Me.botaoBuscaPais)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.comboPais)
        Me.GroupBox1.Controls.Add(Me.botaoBuscaCidade)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.comboCidade)
        Me.GroupBox1.Controls.Add(Me.validaLimiteCredito)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.textoLimiteDeCredito)
        Me.GroupBox1.Controls.Add(Me.validaNome2)
        Me.GroupBox1.Controls.Add(Me.validaNif)
        Me.GroupBox1.Controls.Add(Me.validaTelefone)
        Me.GroupBox1.Controls.Add(Me.validaCategoria)
        Me.GroupBox1.Controls.Add(Me.legendaValidaNovoRegisto)
        Me.GroupBox1.Controls.Add(Me.botaoAddModelo)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.comboCategoria)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.textoTelefone)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.textoNif)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.textoDesignacao)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(653, 441)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preencha todos os campos"
        '
        'validaPais
        '
        Me.validaPais.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPais.ForeColor = System.Drawing.Color.Red
        Me.validaPais.Location = New System.Drawing.Point(595, 124)
        Me.validaPais.Name = "validaPais"
        Me.validaPais.Size = New System.Drawing.Size(40, 18)
        Me.validaPais.TabIndex = 248
        Me.validaPais.Text = "***"
        Me.validaPais.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaProvincia
        '
        Me.validaProvincia.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaProvincia.ForeColor = System.Drawing.Color.Red
        Me.validaProvincia.Location = New System.Drawing.Point(595, 156)
        Me.validaProvincia.Name = "validaProvincia"
        Me.validaProvincia.Size = New System.Drawing.Size(40, 18)
        Me.validaProvincia.TabIndex = 247
        Me.validaProvincia.Text = "***"
        Me.validaProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaCidade
        '
        Me.validaCidade.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCidade.ForeColor = System.Drawing.Color.Red
        Me.validaCidade.Location = New System.Drawing.Point(595, 186)
        Me.validaCidade.Name = "validaCidade"
        Me.validaCidade.Size = New System.Drawing.Size(40, 18)
        Me.validaCidade.TabIndex = 246
        Me.validaCidade.Text = "***"
        Me.validaCidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoEndereco
        '
        Me.textoEndereco.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEndereco.ForeColor = System.Drawing.Color.Red
        Me.textoEndereco.Location = New System.Drawing.Point(6, 388)
        Me.textoEndereco.Name = "textoEndereco"
        Me.textoEndereco.Size = New System.Drawing.Size(530, 18)
        Me.textoEndereco.TabIndex = 245
        Me.textoEndereco.Text = "***"
        Me.textoEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaPorta
        '
        Me.validaPorta.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaPorta.ForeColor = System.Drawing.Color.Red
        Me.validaPorta.Location = New System.Drawing.Point(544, 216)
        Me.validaPorta.Name = "validaPorta"
        Me.validaPorta.Size = New System.Drawing.Size(40, 18)
        Me.validaPorta.TabIndex = 244
        Me.validaPorta.Text = "***"
        Me.validaPorta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(380, 211)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 26)
        Me.Label16.TabIndex = 243
        Me.Label16.Text = "PORTA:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPorta
        '
        Me.textoPorta.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPorta.Location = New System.Drawing.Point(462, 211)
        Me.textoPorta.Name = "textoPorta"
        Me.textoPorta.Size = New System.Drawing.Size(76, 26)
        Me.textoPorta.TabIndex = 7
        '
        'validaRua
        '
        Me.validaRua.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaRua.ForeColor = System.Drawing.Color.Red
        Me.validaRua.Location = New System.Drawing.Point(296, 217)
        Me.validaRua.Name = "validaRua"
        Me.validaRua.Size = New System.Drawing.Size(40, 18)
        Me.validaRua.TabIndex = 238
        Me.validaRua.Text = "***"
        Me.validaRua.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(57, 213)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 22)
        Me.Label14.TabIndex = 237
        Me.Label14.Text = "RUA:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoRua
        '
        Me.textoRua.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoRua.Location = New System.Drawing.Point(166, 213)
        Me.textoRua.Name = "textoRua"
        Me.textoRua.Size = New System.Drawing.Size(124, 26)
        Me.textoRua.TabIndex = 6
        '
        'botaoBuscaProvincia
        '
        Me.botaoBuscaProvincia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoBuscaProvincia.Image = CType(resources.GetObject("botaoBuscaProvincia.Image"), System.Drawing.Image)
        Me.botaoBuscaProvincia.Location = New System.Drawing.Point(548, 152)
        Me.botaoBuscaProvincia.Name = "botaoBuscaProvincia"
        Me.botaoBuscaProvincia.Size = New System.Drawing.Size(30, 25)
        Me.botaoBuscaProvincia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoBuscaProvincia.TabIndex = 235
        Me.botaoBuscaProvincia.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(57, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 22)
        Me.Label12.TabIndex = 234
        Me.Label12.Text = "PROVÍNCIA:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboProvincia
        '
        Me.comboProvincia.BackColor = System.Drawing.SystemColors.Info
        Me.comboProvincia.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProvincia.FormattingEnabled = True
        Me.comboProvincia.Location = New System.Drawing.Point(166, 152)
        Me.comboProvincia.Name = "comboProvincia"
        Me.comboProvincia.Size = New System.Drawing.Size(372, 25)
        Me.comboProvincia.TabIndex = 4
        '
        'botaoBuscaPais
        '
        Me.botaoBuscaPais.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoBuscaPais.Image = CType(resources.GetObject("botaoBuscaPais.Image"), System.Drawing.Image)
        Me.botaoBuscaPais.Location = New System.Drawing.Point(548, 123)
        Me.botaoBuscaPais.Name = "botaoBuscaPais"
        Me.botaoBuscaPais.Size = New System.Drawing.Size(30, 25)
        Me.botaoBuscaPais.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoBuscaPais.TabIndex = 232
        Me.botaoBuscaPais.TabStop = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(57, 123)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 22)
        Me.Label11.TabIndex = 231
        Me.Label11.Text = "PAÍS:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboPais
        '
        Me.comboPais.BackColor = System.Drawing.SystemColors.Info
        Me.comboPais.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPais.FormattingEnabled = True
        Me.comboPais.Location = New System.Drawing.Point(166, 123)
        Me.comboPais.Name = "comboPais"
        Me.comboPais.Size = New System.Drawing.Size(372, 25)
        Me.comboPais.TabIndex = 3
        '
        'botaoBuscaCidade
        '
        Me.botaoBuscaCidade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoBuscaCidade.Image = CType(resources.GetObject("botaoBuscaCidade.Image"), System.Drawing.Image)
        Me.botaoBuscaCidade.Location = New System.Drawing.Point(548, 182)
        Me.botaoBuscaCidade.Name = "botaoBuscaCidade"
        Me.botaoBuscaCidade.Size = New System.Drawing.Size(30, 25)
        Me.botaoBuscaCidade.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoBuscaCidade.TabIndex = 229
        Me.botaoBuscaCidade.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(57, 182)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 22)
        Me.Label1.TabIndex = 228
        Me.Label1.Text = "CIDADE:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCidade
        '
        Me.comboCidade.BackColor = System.Drawing.SystemColors.Info
        Me.comboCidade.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCidade.FormattingEnabled = True
        Me.comboCidade.Location = New System.Drawing.Point(166, 182)
        Me.comboCidade.Name = "comboCidade"
        Me.comboCidade.Size = New System.Drawing.Size(372, 25)
        Me.comboCidade.TabIndex = 5
        '
        'validaLimiteCredito
        '
        Me.validaLimiteCredito.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaLimiteCredito.ForeColor = System.Drawing.Color.Red
        Me.validaLimiteCredito.Location = New System.Drawing.Point(544, 277)
        Me.validaLimiteCredito.Name = "validaLimiteCredito"
        Me.validaLimiteCredito.Size = New System.Drawing.Size(40, 18)
        Me.validaLimiteCredito.TabIndex = 226
        Me.validaLimiteCredito.Text = "***"
        Me.validaLimiteCredito.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(57, 276)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 22)
        Me.Label10.TabIndex = 225
        Me.Label10.Text = "Lim. Crédito:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoLimiteDeCredito
        '
        Me.textoLimiteDeCredito.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLimiteDeCredito.Location = New System.Drawing.Point(166, 276)
        Me.textoLimiteDeCredito.Name = "textoLimiteDeCredito"
        Me.textoLimiteDeCredito.Size = New System.Drawing.Size(372, 26)
        Me.textoLimiteDeCredito.TabIndex = 9
        '
        'validaNome2
        '
        Me.validaNome2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNome2.ForeColor = System.Drawing.Color.Red
        Me.validaNome2.Location = New System.Drawing.Point(544, 34)
        Me.validaNome2.Name = "validaNome2"
        Me.validaNome2.Size = New System.Drawing.Size(40, 18)
        Me.validaNome2.TabIndex = 223
        Me.validaNome2.Text = "***"
        Me.validaNome2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaNif
        '
        Me.validaNif.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaNif.ForeColor = System.Drawing.Color.Green
        Me.validaNif.Location = New System.Drawing.Point(544, 91)
        Me.validaNif.Name = "validaNif"
        Me.validaNif.Size = New System.Drawing.Size(40, 18)
        Me.validaNif.TabIndex = 222
        Me.validaNif.Text = "***"
        Me.validaNif.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaTelefone
        '
        Me.validaTelefone.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaTelefone.ForeColor = System.Drawing.Color.Red
        Me.validaTelefone.Location = New System.Drawing.Point(544, 247)
        Me.validaTelefone.Name = "validaTelefone"
        Me.validaTelefone.Size = New System.Drawing.Size(40, 18)
        Me.validaTelefone.TabIndex = 221
        Me.validaTelefone.Text = "***"
        Me.validaTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validaCategoria
        '
        Me.validaCategoria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaCategoria.ForeColor = System.Drawing.Color.Red
        Me.validaCategoria.Location = New System.Drawing.Point(595, 64)
        Me.validaCategoria.Name = "validaCategoria"
        Me.validaCategoria.Size = New System.Drawing.Size(40, 18)
        Me.validaCategoria.TabIndex = 219
        Me.validaCategoria.Text = "***"
        Me.validaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaValidaNovoRegisto
        '
        Me.legendaValidaNovoRegisto.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaValidaNovoRegisto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaNovoRegisto.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaNovoRegisto.Location = New System.Drawing.Point(3, 415)
        Me.legendaValidaNovoRegisto.Name = "legendaValidaNovoRegisto"
        Me.legendaValidaNovoRegisto.Size = New System.Drawing.Size(647, 23)
        Me.legendaValidaNovoRegisto.TabIndex = 218
        Me.legendaValidaNovoRegisto.Text = "Label1"
        Me.legendaValidaNovoRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoAddModelo
        '
        Me.botaoAddModelo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddModelo.Image = CType(resources.GetObject("botaoAddModelo.Image"), System.Drawing.Image)
        Me.botaoAddModelo.Location = New System.Drawing.Point(548, 60)
        Me.botaoAddModelo.Name = "botaoAddModelo"
        Me.botaoAddModelo.Size = New System.Drawing.Size(30, 25)
        Me.botaoAddModelo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddModelo.TabIndex = 216
        Me.botaoAddModelo.TabStop = False
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(224, 353)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 33)
        Me.Button1.TabIndex = 215
        Me.Button1.Text = "Cancelar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(356, 353)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 33)
        Me.Button2.TabIndex = 214
        Me.Button2.Text = "Continuar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(57, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 22)
        Me.Label9.TabIndex = 181
        Me.Label9.Text = "CATEGORIA:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCategoria
        '
        Me.comboCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.comboCategoria.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCategoria.FormattingEnabled = True
        Me.comboCategoria.Location = New System.Drawing.Point(166, 60)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.Size = New System.Drawing.Size(372, 25)
        Me.comboCategoria.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(57, 244)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 22)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "TELENFONE:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTelefone
        '
        Me.textoTelefone.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone.Location = New System.Drawing.Point(166, 244)
        Me.textoTelefone.Name = "textoTelefone"
        Me.textoTelefone.Size = New System.Drawing.Size(372, 26)
        Me.textoTelefone.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(57, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 22)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "NIF:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNif
        '
        Me.textoNif.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNif.Location = New System.Drawing.Point(166, 90)
        Me.textoNif.Name = "textoNif"
        Me.textoNif.Size = New System.Drawing.Size(372, 26)
        Me.textoNif.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(57, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 22)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nome:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(166, 30)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(372, 26)
        Me.textoDesignacao.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CadastroUser24.png")
        Me.ImageList1.Images.SetKeyName(1, "FuncionarioB24.png")
        '
        'comboTipoDeContabilidade
        '
        Me.comboTipoDeContabilidade.BackColor = System.Drawing.SystemColors.Info
        Me.comboTipoDeContabilidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoDeContabilidade.FormattingEnabled = True
        Me.comboTipoDeContabilidade.Items.AddRange(New Object() {"Contabilidade Organizada", "Contabilidade Não Organizada"})
        Me.comboTipoDeContabilidade.Location = New System.Drawing.Point(166, 309)
        Me.comboTipoDeContabilidade.Name = "comboTipoDeContabilidade"
        Me.comboTipoDeContabilidade.Size = New System.Drawing.Size(372, 25)
        Me.comboTipoDeContabilidade.TabIndex = 321
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(7, 308)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(153, 25)
        Me.Label26.TabIndex = 322
        Me.Label26.Text = "T. CONTABILIDADE:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmPreFactura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 477)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmPreFactura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELECCIONE UM CLIENTE"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaClienteCorrente.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.panelBaixo.ResumeLayout(False)
        Me.panelBaixo.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Rodape5.ResumeLayout(False)
        Me.Rodape5.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.paginaNooCliente.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.botaoBuscaProvincia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoBuscaPais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoBuscaCidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaClienteCorrente As System.Windows.Forms.TabPage
    Friend WithEvents paginaNooCliente As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents botaoContinuar As System.Windows.Forms.Button
    Friend WithEvents legendaCreditoActual As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents legendaVolumeDeCreditoDisponivel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents legendaVolumeDeCreditoConcedido As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rodape5 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVolumeCredito As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel32 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCreditoActual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel33 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCreditoClienteDisponivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents comboClientes As System.Windows.Forms.ComboBox
    Friend WithEvents panelBaixo As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents textoTelefone As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoNif As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents botaoAddModelo As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaValidaNovoRegisto As System.Windows.Forms.Label
    Friend WithEvents validaNome2 As System.Windows.Forms.Label
    Friend WithEvents validaNif As System.Windows.Forms.Label
    Friend WithEvents validaTelefone As System.Windows.Forms.Label
    Friend WithEvents validaCategoria As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeReurente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents legnadaNome As System.Windows.Forms.Label
    Friend WithEvents botaoBuscarCliente As System.Windows.Forms.LinkLabel
    Friend WithEvents validaLimiteCredito As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoLimiteDeCredito As System.Windows.Forms.TextBox
    Friend WithEvents botaoBuscaCidade As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboCidade As System.Windows.Forms.ComboBox
    Friend WithEvents botaoBuscaProvincia As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents comboProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents botaoBuscaPais As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents comboPais As System.Windows.Forms.ComboBox
    Friend WithEvents validaRua As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents textoRua As System.Windows.Forms.TextBox
    Friend WithEvents textoEndereco As System.Windows.Forms.Label
    Friend WithEvents validaPorta As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents textoPorta As System.Windows.Forms.TextBox
    Friend WithEvents validaPais As System.Windows.Forms.Label
    Friend WithEvents validaProvincia As System.Windows.Forms.Label
    Friend WithEvents validaCidade As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoModulo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoLimiteDeCredito As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents comboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents comboTipoDeContabilidade As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
