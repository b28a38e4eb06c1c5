<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm17DetalhesHospede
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm17DetalhesHospede))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaBase = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rodapeEstado = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.legendaBilhete = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.legendaTelefone = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.legendaNomeDoQuarto = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.legendatempoRestante = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.legendadataSaida = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.legendadataEntrada = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaNome = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.paginaContacOrrente = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoOcupacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.botaoGravar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoCalcelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.mostrador = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaBase.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.paginaContacOrrente.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1139, 610)
        Me.Panel1.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 50)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1139, 560)
        Me.Panel3.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Controls.Add(Me.rodape1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1139, 560)
        Me.Panel4.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaBase)
        Me.TabControl1.Controls.Add(Me.paginaContacOrrente)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 6)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1139, 538)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 244
        '
        'paginaBase
        '
        Me.paginaBase.Controls.Add(Me.Panel5)
        Me.paginaBase.ImageIndex = 0
        Me.paginaBase.Location = New System.Drawing.Point(4, 28)
        Me.paginaBase.Name = "paginaBase"
        Me.paginaBase.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaBase.Size = New System.Drawing.Size(1131, 506)
        Me.paginaBase.TabIndex = 0
        Me.paginaBase.Text = "INFORMAÇÃO BASE"
        Me.paginaBase.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.GroupBox4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1125, 500)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rodapeEstado)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.legendaBilhete)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.legendaTelefone)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.legendaNomeDoQuarto)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.legendatempoRestante)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.legendadataSaida)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.legendadataEntrada)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.legendaNome)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1100, 457)
        Me.GroupBox4.TabIndex = 295
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Informação de Contacto"
        '
        'rodapeEstado
        '
        Me.rodapeEstado.BackColor = System.Drawing.Color.White
        Me.rodapeEstado.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstado.Location = New System.Drawing.Point(193, 240)
        Me.rodapeEstado.Name = "rodapeEstado"
        Me.rodapeEstado.Size = New System.Drawing.Size(883, 27)
        Me.rodapeEstado.TabIndex = 315
        Me.rodapeEstado.Text = "0000"
        Me.rodapeEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 27)
        Me.Label2.TabIndex = 314
        Me.Label2.Text = "ESTADO:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaBilhete
        '
        Me.legendaBilhete.BackColor = System.Drawing.Color.White
        Me.legendaBilhete.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaBilhete.Location = New System.Drawing.Point(193, 210)
        Me.legendaBilhete.Name = "legendaBilhete"
        Me.legendaBilhete.Size = New System.Drawing.Size(883, 27)
        Me.legendaBilhete.TabIndex = 313
        Me.legendaBilhete.Text = "0000"
        Me.legendaBilhete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 210)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(175, 27)
        Me.Label13.TabIndex = 312
        Me.Label13.Text = "Nº DO BILHETE:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTelefone
        '
        Me.legendaTelefone.BackColor = System.Drawing.Color.White
        Me.legendaTelefone.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTelefone.Location = New System.Drawing.Point(193, 179)
        Me.legendaTelefone.Name = "legendaTelefone"
        Me.legendaTelefone.Size = New System.Drawing.Size(883, 27)
        Me.legendaTelefone.TabIndex = 311
        Me.legendaTelefone.Text = "0000"
        Me.legendaTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(175, 27)
        Me.Label11.TabIndex = 310
        Me.Label11.Text = "TELEFONE:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNomeDoQuarto
        '
        Me.legendaNomeDoQuarto.BackColor = System.Drawing.Color.White
        Me.legendaNomeDoQuarto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeDoQuarto.Location = New System.Drawing.Point(193, 147)
        Me.legendaNomeDoQuarto.Name = "legendaNomeDoQuarto"
        Me.legendaNomeDoQuarto.Size = New System.Drawing.Size(883, 27)
        Me.legendaNomeDoQuarto.TabIndex = 309
        Me.legendaNomeDoQuarto.Text = "0000"
        Me.legendaNomeDoQuarto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(175, 27)
        Me.Label9.TabIndex = 308
        Me.Label9.Text = "QUARTO:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendatempoRestante
        '
        Me.legendatempoRestante.BackColor = System.Drawing.Color.White
        Me.legendatempoRestante.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendatempoRestante.Location = New System.Drawing.Point(193, 117)
        Me.legendatempoRestante.Name = "legendatempoRestante"
        Me.legendatempoRestante.Size = New System.Drawing.Size(883, 27)
        Me.legendatempoRestante.TabIndex = 307
        Me.legendatempoRestante.Text = "0000"
        Me.legendatempoRestante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 27)
        Me.Label7.TabIndex = 306
        Me.Label7.Text = "TEMPO RESTANTE:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendadataSaida
        '
        Me.legendadataSaida.BackColor = System.Drawing.Color.White
        Me.legendadataSaida.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendadataSaida.Location = New System.Drawing.Point(193, 86)
        Me.legendadataSaida.Name = "legendadataSaida"
        Me.legendadataSaida.Size = New System.Drawing.Size(883, 27)
        Me.legendadataSaida.TabIndex = 305
        Me.legendadataSaida.Text = "0000"
        Me.legendadataSaida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 27)
        Me.Label5.TabIndex = 304
        Me.Label5.Text = "ASÍDA:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendadataEntrada
        '
        Me.legendadataEntrada.BackColor = System.Drawing.Color.White
        Me.legendadataEntrada.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendadataEntrada.Location = New System.Drawing.Point(193, 55)
        Me.legendadataEntrada.Name = "legendadataEntrada"
        Me.legendadataEntrada.Size = New System.Drawing.Size(883, 27)
        Me.legendadataEntrada.TabIndex = 303
        Me.legendadataEntrada.Text = "0000"
        Me.legendadataEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 27)
        Me.Label3.TabIndex = 302
        Me.Label3.Text = "ENTRADA:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNome
        '
        Me.legendaNome.BackColor = System.Drawing.Color.White
        Me.legendaNome.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNome.Location = New System.Drawing.Point(193, 25)
        Me.legendaNome.Name = "legendaNome"
        Me.legendaNome.Size = New System.Drawing.Size(883, 27)
        Me.legendaNome.TabIndex = 301
        Me.legendaNome.Text = "0000"
        Me.legendaNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(12, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(175, 27)
        Me.Label18.TabIndex = 300
        Me.Label18.Text = "NOME DO HÓSPEDE:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'paginaContacOrrente
        '
        Me.paginaContacOrrente.Controls.Add(Me.Panel10)
        Me.paginaContacOrrente.Location = New System.Drawing.Point(4, 28)
        Me.paginaContacOrrente.Name = "paginaContacOrrente"
        Me.paginaContacOrrente.Size = New System.Drawing.Size(1131, 506)
        Me.paginaContacOrrente.TabIndex = 8
        Me.paginaContacOrrente.Text = "CONTA CORRENTE"
        Me.paginaContacOrrente.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1131, 506)
        Me.Panel10.TabIndex = 1
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 45)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1131, 461)
        Me.Panel11.TabIndex = 2
        '
        'rodape1
        '
        Me.rodape1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.rodapeCodigoOcupacao, Me.ToolStripStatusLabel2, Me.rodapeCodigoCategoriaQuarto, Me.ToolStripStatusLabel5, Me.rodapeCodigoQuarto})
        Me.rodape1.Location = New System.Drawing.Point(0, 538)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(1139, 22)
        Me.rodape1.TabIndex = 151
        Me.rodape1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel4.Text = "Ocupação:"
        '
        'rodapeCodigoOcupacao
        '
        Me.rodapeCodigoOcupacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoOcupacao.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoOcupacao.Name = "rodapeCodigoOcupacao"
        Me.rodapeCodigoOcupacao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoOcupacao.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLabel2.Text = "Categoria Quarto:"
        '
        'rodapeCodigoCategoriaQuarto
        '
        Me.rodapeCodigoCategoriaQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaQuarto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCategoriaQuarto.Name = "rodapeCodigoCategoriaQuarto"
        Me.rodapeCodigoCategoriaQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriaQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel5.Text = "Quarto:"
        '
        'rodapeCodigoQuarto
        '
        Me.rodapeCodigoQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoQuarto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoQuarto.Name = "rodapeCodigoQuarto"
        Me.rodapeCodigoQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoQuarto.Text = "Vazio"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.botaoGravar)
        Me.Panel2.Controls.Add(Me.botaoCalcelar)
        Me.Panel2.Controls.Add(Me.mostrador)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1139, 50)
        Me.Panel2.TabIndex = 0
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
        Me.Button2.Location = New System.Drawing.Point(372, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 32)
        Me.Button2.TabIndex = 411
        Me.Button2.Text = "Ver Ficha"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'botaoGravar
        '
        Me.botaoGravar.ActiveBorderThickness = 1
        Me.botaoGravar.ActiveCornerRadius = 20
        Me.botaoGravar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGravar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.BackColor = System.Drawing.Color.White
        Me.botaoGravar.BackgroundImage = CType(resources.GetObject("botaoGravar.BackgroundImage"), System.Drawing.Image)
        Me.botaoGravar.ButtonText = "Fazer Check Out"
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleBorderThickness = 1
        Me.botaoGravar.IdleCornerRadius = 20
        Me.botaoGravar.IdleFillColor = System.Drawing.Color.White
        Me.botaoGravar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.Location = New System.Drawing.Point(170, 3)
        Me.botaoGravar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(128, 40)
        Me.botaoGravar.TabIndex = 10
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoCalcelar
        '
        Me.botaoCalcelar.ActiveBorderThickness = 1
        Me.botaoCalcelar.ActiveCornerRadius = 20
        Me.botaoCalcelar.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoCalcelar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCalcelar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoCalcelar.BackColor = System.Drawing.Color.White
        Me.botaoCalcelar.BackgroundImage = CType(resources.GetObject("botaoCalcelar.BackgroundImage"), System.Drawing.Image)
        Me.botaoCalcelar.ButtonText = "Cancelar"
        Me.botaoCalcelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCalcelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCalcelar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCalcelar.IdleBorderThickness = 1
        Me.botaoCalcelar.IdleCornerRadius = 20
        Me.botaoCalcelar.IdleFillColor = System.Drawing.Color.White
        Me.botaoCalcelar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoCalcelar.IdleLineColor = System.Drawing.Color.Red
        Me.botaoCalcelar.Location = New System.Drawing.Point(6, 5)
        Me.botaoCalcelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCalcelar.Name = "botaoCalcelar"
        Me.botaoCalcelar.Size = New System.Drawing.Size(122, 40)
        Me.botaoCalcelar.TabIndex = 11
        Me.botaoCalcelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mostrador
        '
        Me.mostrador.BackColor = System.Drawing.Color.White
        Me.mostrador.Dock = System.Windows.Forms.DockStyle.Right
        Me.mostrador.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mostrador.ForeColor = System.Drawing.Color.Red
        Me.mostrador.Location = New System.Drawing.Point(615, 0)
        Me.mostrador.Name = "mostrador"
        Me.mostrador.Size = New System.Drawing.Size(524, 50)
        Me.mostrador.TabIndex = 202
        Me.mostrador.Text = "Vazio"
        Me.mostrador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mostrador.Visible = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1131, 45)
        Me.Panel12.TabIndex = 1
        Me.Panel12.Visible = False
        '
        'Frm17DetalhesHospede
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1139, 610)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm17DetalhesHospede"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Check Out"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.paginaBase.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.paginaContacOrrente.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaBase As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents paginaContacOrrente As System.Windows.Forms.TabPage
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoGravar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoCalcelar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents mostrador As System.Windows.Forms.Label
    Friend WithEvents rodapeCodigoOcupacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaBilhete As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents legendaTelefone As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents legendaNomeDoQuarto As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents legendatempoRestante As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents legendadataSaida As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents legendadataEntrada As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaNome As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstado As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
End Class
