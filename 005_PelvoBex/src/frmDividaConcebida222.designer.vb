<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDividaConcebida222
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDividaConcebida222))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.combCliForne = New System.Windows.Forms.ComboBox()
        Me.botaoCancelar2 = New System.Windows.Forms.Button()
        Me.botaoGravar2 = New System.Windows.Forms.Button()
        Me.textoBanco = New System.Windows.Forms.TextBox()
        Me.textoCaixa = New System.Windows.Forms.TextBox()
        Me.textoPrecoCompra = New System.Windows.Forms.TextBox()
        Me.textoNumeroFactura = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaValidaValores = New System.Windows.Forms.Label()
        Me.legendaBanco = New System.Windows.Forms.Label()
        Me.legendaCaixa = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.comboCategoria = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.RichTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCompra = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliForne = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Rodape.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(629, 319)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.combCliForne)
        Me.Panel4.Controls.Add(Me.botaoCancelar2)
        Me.Panel4.Controls.Add(Me.botaoGravar2)
        Me.Panel4.Controls.Add(Me.textoBanco)
        Me.Panel4.Controls.Add(Me.textoCaixa)
        Me.Panel4.Controls.Add(Me.textoPrecoCompra)
        Me.Panel4.Controls.Add(Me.textoNumeroFactura)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.legendaValidaValores)
        Me.Panel4.Controls.Add(Me.legendaBanco)
        Me.Panel4.Controls.Add(Me.legendaCaixa)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.comboCategoria)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.textoComentario)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 15)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(629, 274)
        Me.Panel4.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 25)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "CliForne:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'combCliForne
        '
        Me.combCliForne.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combCliForne.FormattingEnabled = True
        Me.combCliForne.Location = New System.Drawing.Point(155, 34)
        Me.combCliForne.Name = "combCliForne"
        Me.combCliForne.Size = New System.Drawing.Size(463, 25)
        Me.combCliForne.TabIndex = 174
        '
        'botaoCancelar2
        '
        Me.botaoCancelar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelar2.Image = CType(resources.GetObject("botaoCancelar2.Image"), System.Drawing.Image)
        Me.botaoCancelar2.Location = New System.Drawing.Point(254, 237)
        Me.botaoCancelar2.Name = "botaoCancelar2"
        Me.botaoCancelar2.Size = New System.Drawing.Size(112, 32)
        Me.botaoCancelar2.TabIndex = 173
        Me.botaoCancelar2.Text = "Cancelar"
        Me.botaoCancelar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar2.UseVisualStyleBackColor = True
        '
        'botaoGravar2
        '
        Me.botaoGravar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoGravar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoGravar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGravar2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGravar2.Image = CType(resources.GetObject("botaoGravar2.Image"), System.Drawing.Image)
        Me.botaoGravar2.Location = New System.Drawing.Point(391, 237)
        Me.botaoGravar2.Name = "botaoGravar2"
        Me.botaoGravar2.Size = New System.Drawing.Size(94, 32)
        Me.botaoGravar2.TabIndex = 172
        Me.botaoGravar2.Text = "Gravar"
        Me.botaoGravar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar2.UseVisualStyleBackColor = True
        '
        'textoBanco
        '
        Me.textoBanco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoBanco.Location = New System.Drawing.Point(302, 145)
        Me.textoBanco.Name = "textoBanco"
        Me.textoBanco.Size = New System.Drawing.Size(145, 23)
        Me.textoBanco.TabIndex = 171
        Me.textoBanco.Text = "1"
        '
        'textoCaixa
        '
        Me.textoCaixa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCaixa.Location = New System.Drawing.Point(155, 145)
        Me.textoCaixa.Name = "textoCaixa"
        Me.textoCaixa.Size = New System.Drawing.Size(138, 23)
        Me.textoCaixa.TabIndex = 170
        Me.textoCaixa.Text = "1"
        '
        'textoPrecoCompra
        '
        Me.textoPrecoCompra.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoCompra.Location = New System.Drawing.Point(155, 91)
        Me.textoPrecoCompra.Name = "textoPrecoCompra"
        Me.textoPrecoCompra.Size = New System.Drawing.Size(138, 23)
        Me.textoPrecoCompra.TabIndex = 169
        Me.textoPrecoCompra.Text = "2"
        '
        'textoNumeroFactura
        '
        Me.textoNumeroFactura.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroFactura.Location = New System.Drawing.Point(155, 64)
        Me.textoNumeroFactura.Name = "textoNumeroFactura"
        Me.textoNumeroFactura.Size = New System.Drawing.Size(138, 23)
        Me.textoNumeroFactura.TabIndex = 168
        Me.textoNumeroFactura.Text = "0"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 58)
        Me.Label5.TabIndex = 167
        Me.Label5.Text = "MODALIDADE:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 23)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "Valor da despesa:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValidaValores
        '
        Me.legendaValidaValores.BackColor = System.Drawing.Color.White
        Me.legendaValidaValores.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaValores.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaValores.Location = New System.Drawing.Point(453, 119)
        Me.legendaValidaValores.Name = "legendaValidaValores"
        Me.legendaValidaValores.Size = New System.Drawing.Size(165, 49)
        Me.legendaValidaValores.TabIndex = 165
        Me.legendaValidaValores.Text = "A soma dos valores (Caiaxa + Banco) deve ser igual ao valor a registar"
        Me.legendaValidaValores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidaValores.Visible = False
        '
        'legendaBanco
        '
        Me.legendaBanco.BackColor = System.Drawing.Color.Transparent
        Me.legendaBanco.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaBanco.Location = New System.Drawing.Point(302, 119)
        Me.legendaBanco.Name = "legendaBanco"
        Me.legendaBanco.Size = New System.Drawing.Size(145, 23)
        Me.legendaBanco.TabIndex = 161
        Me.legendaBanco.Text = "Banco (43):"
        Me.legendaBanco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaCaixa
        '
        Me.legendaCaixa.BackColor = System.Drawing.Color.Transparent
        Me.legendaCaixa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCaixa.Location = New System.Drawing.Point(155, 119)
        Me.legendaCaixa.Name = "legendaCaixa"
        Me.legendaCaixa.Size = New System.Drawing.Size(138, 23)
        Me.legendaCaixa.TabIndex = 159
        Me.legendaCaixa.Text = "Caixa (45):"
        Me.legendaCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(302, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(316, 23)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "Se não sabe o nº da factura, deixe em branco"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(148, 25)
        Me.Label10.TabIndex = 155
        Me.Label10.Text = "Categoria:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCategoria
        '
        Me.comboCategoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCategoria.FormattingEnabled = True
        Me.comboCategoria.Location = New System.Drawing.Point(155, 3)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.Size = New System.Drawing.Size(463, 25)
        Me.comboCategoria.TabIndex = 154
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(148, 23)
        Me.Label8.TabIndex = 153
        Me.Label8.Text = "Nº Fact:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 182)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 49)
        Me.Label4.TabIndex = 139
        Me.Label4.Text = "Histórico:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoComentario
        '
        Me.textoComentario.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentario.Location = New System.Drawing.Point(155, 182)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(463, 49)
        Me.textoComentario.TabIndex = 134
        Me.textoComentario.Text = "1"
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 289)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(629, 30)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(629, 15)
        Me.Panel2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(629, 15)
        Me.Label2.TabIndex = 140
        Me.Label2.Text = "REGISTO DE ENTRADA/SAÍDA DE VALORES"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel3.Text = "Id:"
        '
        'rodapeCodigoCompra
        '
        Me.rodapeCodigoCompra.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCompra.Name = "rodapeCodigoCompra"
        Me.rodapeCodigoCompra.Size = New System.Drawing.Size(10, 17)
        Me.rodapeCodigoCompra.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(19, 17)
        Me.ToolStripStatusLabel1.Text = "Cx: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel2.Text = "V. Caixa"
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorCaixa.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel4.Text = "V.Banco:"
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorBanco.Text = "0"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel6.Text = "Total:"
        '
        'rodapeValorTotal
        '
        Me.rodapeValorTotal.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorTotal.Name = "rodapeValorTotal"
        Me.rodapeValorTotal.Size = New System.Drawing.Size(10, 17)
        Me.rodapeValorTotal.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel7.Text = "Id Cat:"
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Size = New System.Drawing.Size(10, 17)
        Me.rodapeCodigoCategoria.Text = "0"
        '
        'Rodape
        '
        Me.Rodape.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeCodigoCompra, Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeValorCaixa, Me.ToolStripStatusLabel4, Me.rodapeValorBanco, Me.ToolStripStatusLabel6, Me.rodapeValorTotal, Me.ToolStripStatusLabel7, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel9, Me.rodapeCodigoCliForne})
        Me.Rodape.Location = New System.Drawing.Point(0, 297)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(629, 22)
        Me.Rodape.TabIndex = 111
        Me.Rodape.Text = "   Total: "
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel9.Text = "CliForne: "
        '
        'rodapeCodigoCliForne
        '
        Me.rodapeCodigoCliForne.Name = "rodapeCodigoCliForne"
        Me.rodapeCodigoCliForne.Size = New System.Drawing.Size(27, 17)
        Me.rodapeCodigoCliForne.Text = "Vazio"
        '
        'frmDividaConcebida222
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 319)
        Me.ControlBox = False
        Me.Controls.Add(Me.Rodape)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmDividaConcebida222"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Módulo Tesouraria"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoComentario As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaCaixa As System.Windows.Forms.Label
    Friend WithEvents legendaBanco As System.Windows.Forms.Label
    Friend WithEvents legendaValidaValores As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoNumeroFactura As System.Windows.Forms.TextBox
    Friend WithEvents textoBanco As System.Windows.Forms.TextBox
    Friend WithEvents textoCaixa As System.Windows.Forms.TextBox
    Friend WithEvents textoPrecoCompra As System.Windows.Forms.TextBox
    Friend WithEvents botaoCancelar2 As System.Windows.Forms.Button
    Friend WithEvents botaoGravar2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCompra As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents combCliForne As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliForne As System.Windows.Forms.ToolStripStatusLabel
End Class
