<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm013TelaDePagamentoSO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm013TelaDePagamentoSO))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.textoDesconto = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.textoValorBanco = New System.Windows.Forms.TextBox()
        Me.grupoAPazo = New System.Windows.Forms.GroupBox()
        Me.comboPrestacoes = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboPrazo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoValorCaixa = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaTroco = New System.Windows.Forms.Label()
        Me.legendaValidaTroco = New System.Windows.Forms.Label()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.botaoConfirmar = New System.Windows.Forms.Button()
        Me.legendaTotalAPagar = New System.Windows.Forms.Label()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalSemIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorApagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeApelidoDoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorKilapi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grupoAPazo.SuspendLayout()
        Me.panelRodape.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.panelRodape)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(587, 475)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(587, 422)
        Me.Panel4.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(587, 422)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel10)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(587, 422)
        Me.GroupBox6.TabIndex = 261
        Me.GroupBox6.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Controls.Add(Me.textoDesconto)
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Controls.Add(Me.GroupBox1)
        Me.Panel10.Controls.Add(Me.botaoCancelar)
        Me.Panel10.Controls.Add(Me.botaoConfirmar)
        Me.Panel10.Controls.Add(Me.legendaTotalAPagar)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(3, 19)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(581, 400)
        Me.Panel10.TabIndex = 249
        '
        'textoDesconto
        '
        Me.textoDesconto.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesconto.Location = New System.Drawing.Point(140, 44)
        Me.textoDesconto.Name = "textoDesconto"
        Me.textoDesconto.Size = New System.Drawing.Size(301, 33)
        Me.textoDesconto.TabIndex = 268
        Me.textoDesconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(136, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(305, 32)
        Me.Label8.TabIndex = 265
        Me.Label8.Text = "TOTAL À PAGAR:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.textoValorBanco)
        Me.GroupBox1.Controls.Add(Me.grupoAPazo)
        Me.GroupBox1.Controls.Add(Me.textoValorCaixa)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.legendaTroco)
        Me.GroupBox1.Controls.Add(Me.legendaValidaTroco)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 186)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(558, 159)
        Me.GroupBox1.TabIndex = 263
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modalidades de pagamento"
        '
        'textoValorBanco
        '
        Me.textoValorBanco.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorBanco.Location = New System.Drawing.Point(104, 55)
        Me.textoValorBanco.Name = "textoValorBanco"
        Me.textoValorBanco.Size = New System.Drawing.Size(161, 27)
        Me.textoValorBanco.TabIndex = 266
        Me.textoValorBanco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grupoAPazo
        '
        Me.grupoAPazo.Controls.Add(Me.comboPrestacoes)
        Me.grupoAPazo.Controls.Add(Me.Label1)
        Me.grupoAPazo.Controls.Add(Me.comboPrazo)
        Me.grupoAPazo.Controls.Add(Me.Label5)
        Me.grupoAPazo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoAPazo.ForeColor = System.Drawing.Color.Red
        Me.grupoAPazo.Location = New System.Drawing.Point(281, 15)
        Me.grupoAPazo.Name = "grupoAPazo"
        Me.grupoAPazo.Size = New System.Drawing.Size(271, 96)
        Me.grupoAPazo.TabIndex = 264
        Me.grupoAPazo.TabStop = False
        Me.grupoAPazo.Text = "Modalidades de reembolso"
        '
        'comboPrestacoes
        '
        Me.comboPrestacoes.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPrestacoes.FormattingEnabled = True
        Me.comboPrestacoes.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.comboPrestacoes.Location = New System.Drawing.Point(184, 21)
        Me.comboPrestacoes.Name = "comboPrestacoes"
        Me.comboPrestacoes.Size = New System.Drawing.Size(65, 28)
        Me.comboPrestacoes.TabIndex = 255
        Me.comboPrestacoes.Text = "1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 26)
        Me.Label1.TabIndex = 256
        Me.Label1.Text = "Nº de prestações:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboPrazo
        '
        Me.comboPrazo.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPrazo.FormattingEnabled = True
        Me.comboPrazo.Items.AddRange(New Object() {"30", "60", "90", "120", "150", "180"})
        Me.comboPrazo.Location = New System.Drawing.Point(184, 59)
        Me.comboPrazo.Name = "comboPrazo"
        Me.comboPrazo.Size = New System.Drawing.Size(65, 28)
        Me.comboPrazo.TabIndex = 257
        Me.comboPrazo.Text = "30"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(169, 28)
        Me.Label5.TabIndex = 258
        Me.Label5.Text = "Prazo (em dias):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoValorCaixa
        '
        Me.textoValorCaixa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCaixa.Location = New System.Drawing.Point(104, 23)
        Me.textoValorCaixa.Name = "textoValorCaixa"
        Me.textoValorCaixa.Size = New System.Drawing.Size(161, 27)
        Me.textoValorCaixa.TabIndex = 265
        Me.textoValorCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 26)
        Me.Label2.TabIndex = 249
        Me.Label2.Text = "Caixa:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 26)
        Me.Label3.TabIndex = 251
        Me.Label3.Text = "Banco:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 26)
        Me.Label4.TabIndex = 253
        Me.Label4.Text = "Troco:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTroco
        '
        Me.legendaTroco.BackColor = System.Drawing.Color.Transparent
        Me.legendaTroco.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTroco.Location = New System.Drawing.Point(103, 86)
        Me.legendaTroco.Name = "legendaTroco"
        Me.legendaTroco.Size = New System.Drawing.Size(162, 25)
        Me.legendaTroco.TabIndex = 212
        Me.legendaTroco.Text = "0.000.000"
        Me.legendaTroco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaValidaTroco
        '
        Me.legendaValidaTroco.BackColor = System.Drawing.Color.White
        Me.legendaValidaTroco.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaTroco.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaTroco.Location = New System.Drawing.Point(6, 119)
        Me.legendaValidaTroco.Name = "legendaValidaTroco"
        Me.legendaValidaTroco.Size = New System.Drawing.Size(546, 33)
        Me.legendaValidaTroco.TabIndex = 260
        Me.legendaValidaTroco.Text = "Parte do valor será pago à prazo"
        Me.legendaValidaTroco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelar.Image = CType(resources.GetObject("botaoCancelar.Image"), System.Drawing.Image)
        Me.botaoCancelar.Location = New System.Drawing.Point(215, 351)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(133, 36)
        Me.botaoCancelar.TabIndex = 262
        Me.botaoCancelar.Text = "CANCELAR"
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'botaoConfirmar
        '
        Me.botaoConfirmar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoConfirmar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoConfirmar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoConfirmar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfirmar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoConfirmar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoConfirmar.Image = CType(resources.GetObject("botaoConfirmar.Image"), System.Drawing.Image)
        Me.botaoConfirmar.Location = New System.Drawing.Point(369, 351)
        Me.botaoConfirmar.Name = "botaoConfirmar"
        Me.botaoConfirmar.Size = New System.Drawing.Size(199, 36)
        Me.botaoConfirmar.TabIndex = 43
        Me.botaoConfirmar.Text = "CONFIRMAR"
        Me.botaoConfirmar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConfirmar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoConfirmar.UseVisualStyleBackColor = True
        '
        'legendaTotalAPagar
        '
        Me.legendaTotalAPagar.BackColor = System.Drawing.Color.Transparent
        Me.legendaTotalAPagar.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalAPagar.Location = New System.Drawing.Point(10, 121)
        Me.legendaTotalAPagar.Name = "legendaTotalAPagar"
        Me.legendaTotalAPagar.Size = New System.Drawing.Size(558, 62)
        Me.legendaTotalAPagar.TabIndex = 211
        Me.legendaTotalAPagar.Text = "0.000.000"
        Me.legendaTotalAPagar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.panelRodape.Controls.Add(Me.StatusStrip2)
        Me.panelRodape.Controls.Add(Me.StatusStrip1)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 422)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(587, 53)
        Me.panelRodape.TabIndex = 1
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.White
        Me.StatusStrip2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel13, Me.rodapeTotalSemIVA, Me.ToolStripStatusLabel10, Me.rodapeIVA, Me.ToolStripStatusLabel3, Me.rodapeTotalComIva, Me.ToolStripStatusLabel17, Me.rodapeDesconto, Me.ToolStripStatusLabel4, Me.rodapeValorApagar, Me.ToolStripStatusLabel2, Me.rodapeValorEntregue, Me.ToolStripStatusLabel7, Me.rodapeValorTroco})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 9)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(587, 22)
        Me.StatusStrip2.TabIndex = 240
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel13.Text = "Total: "
        '
        'rodapeTotalSemIVA
        '
        Me.rodapeTotalSemIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalSemIVA.Name = "rodapeTotalSemIVA"
        Me.rodapeTotalSemIVA.Size = New System.Drawing.Size(25, 17)
        Me.rodapeTotalSemIVA.Text = "000"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel10.Text = " IVA: "
        '
        'rodapeIVA
        '
        Me.rodapeIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIVA.Name = "rodapeIVA"
        Me.rodapeIVA.Size = New System.Drawing.Size(13, 17)
        Me.rodapeIVA.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel3.Text = "Total + IVA: "
        '
        'rodapeTotalComIva
        '
        Me.rodapeTotalComIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalComIva.Name = "rodapeTotalComIva"
        Me.rodapeTotalComIva.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalComIva.Text = "0"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel17.Text = " Desconto: "
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(13, 17)
        Me.rodapeDesconto.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel4.Text = " À pagar: "
        '
        'rodapeValorApagar
        '
        Me.rodapeValorApagar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorApagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorApagar.Name = "rodapeValorApagar"
        Me.rodapeValorApagar.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorApagar.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel2.Text = " Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorEntregue.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel7.Text = " Troco: "
        '
        'rodapeValorTroco
        '
        Me.rodapeValorTroco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTroco.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorTroco.Name = "rodapeValorTroco"
        Me.rodapeValorTroco.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorTroco.Text = "0"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel15, Me.rodapeApelidoDoCliente, Me.ToolStripStatusLabel6, Me.rodapeCodigoVenda, Me.ToolStripStatusLabel11, Me.rodapeValorCaixa, Me.ToolStripStatusLabel12, Me.rodapeValorBanco, Me.ToolStripStatusLabel9, Me.rodapeValorKilapi})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 31)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(587, 22)
        Me.StatusStrip1.TabIndex = 239
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel14.Text = "Cli:"
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel15.Text = "Nome: "
        '
        'rodapeApelidoDoCliente
        '
        Me.rodapeApelidoDoCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelidoDoCliente.ForeColor = System.Drawing.Color.Blue
        Me.rodapeApelidoDoCliente.Name = "rodapeApelidoDoCliente"
        Me.rodapeApelidoDoCliente.Size = New System.Drawing.Size(22, 17)
        Me.rodapeApelidoDoCliente.Text = "SN"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripStatusLabel6.Text = "  Factura nº: "
        '
        'rodapeCodigoVenda
        '
        Me.rodapeCodigoVenda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoVenda.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoVenda.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel11.Text = "Caixa:"
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorCaixa.Text = "0"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel12.Text = "Banco:"
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorBanco.Text = "0"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel9.Text = "Kilapi:"
        '
        'rodapeValorKilapi
        '
        Me.rodapeValorKilapi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorKilapi.Name = "rodapeValorKilapi"
        Me.rodapeValorKilapi.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorKilapi.Text = "0"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(140, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(301, 32)
        Me.Label6.TabIndex = 269
        Me.Label6.Text = "DESCONTO DA FRACTURA:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm013TelaDePagamentoSO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 475)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm013TelaDePagamentoSO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de pagamento"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grupoAPazo.ResumeLayout(False)
        Me.panelRodape.ResumeLayout(False)
        Me.panelRodape.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorKilapi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalSemIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comboPrazo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboPrestacoes As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalAPagar As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeApelidoDoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorApagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorTroco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoConfirmar As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalComIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorEntregue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaValidaTroco As System.Windows.Forms.Label
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grupoAPazo As System.Windows.Forms.GroupBox
    Friend WithEvents textoValorCaixa As System.Windows.Forms.TextBox
    Friend WithEvents textoValorBanco As System.Windows.Forms.TextBox
    Friend WithEvents textoDesconto As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents legendaTroco As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
