<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FpPrestacaoDeServicos
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FpPrestacaoDeServicos))
        Me.textoNomeCliente = New System.Windows.Forms.RichTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.textoPrecoUnitario = New System.Windows.Forms.Label()
        Me.textoDescricaoProduto = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboProduto = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoAPagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTrocoReal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCMV = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixaReal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBancoReal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaValidacaoCampos = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.legendaValidacaoVenda = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.textoTrocoVisualizacao = New System.Windows.Forms.RichTextBox()
        Me.textoValorAPagarVisualizacao = New System.Windows.Forms.RichTextBox()
        Me.textoPTVisualizacao = New System.Windows.Forms.RichTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.panelPagamentos = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.textoValorBancoInformado = New System.Windows.Forms.RichTextBox()
        Me.textoValorCaixaInformado = New System.Windows.Forms.RichTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.comboModalidadePagamento = New System.Windows.Forms.ComboBox()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.rodapeCodigoServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.panelPagamentos.SuspendLayout()
        Me.SuspendLayout()
        '
        'textoNomeCliente
        '
        Me.textoNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeCliente.Location = New System.Drawing.Point(86, 3)
        Me.textoNomeCliente.Name = "textoNomeCliente"
        Me.textoNomeCliente.Size = New System.Drawing.Size(360, 28)
        Me.textoNomeCliente.TabIndex = 189
        Me.textoNomeCliente.Text = "Rui"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 24)
        Me.Label13.TabIndex = 188
        Me.Label13.Text = "Cliente:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(347, 95)
        Me.GroupBox1.TabIndex = 190
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detalhes do produto"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.textoPrecoUnitario)
        Me.Panel2.Controls.Add(Me.textoDescricaoProduto)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(341, 74)
        Me.Panel2.TabIndex = 0
        '
        'textoPrecoUnitario
        '
        Me.textoPrecoUnitario.BackColor = System.Drawing.Color.Transparent
        Me.textoPrecoUnitario.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.textoPrecoUnitario.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoUnitario.ForeColor = System.Drawing.Color.White
        Me.textoPrecoUnitario.Location = New System.Drawing.Point(121, 38)
        Me.textoPrecoUnitario.Name = "textoPrecoUnitario"
        Me.textoPrecoUnitario.Size = New System.Drawing.Size(67, 20)
        Me.textoPrecoUnitario.TabIndex = 186
        Me.textoPrecoUnitario.Text = "Vazio"
        '
        'textoDescricaoProduto
        '
        Me.textoDescricaoProduto.BackColor = System.Drawing.Color.Transparent
        Me.textoDescricaoProduto.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescricaoProduto.ForeColor = System.Drawing.Color.White
        Me.textoDescricaoProduto.Location = New System.Drawing.Point(121, 3)
        Me.textoDescricaoProduto.Name = "textoDescricaoProduto"
        Me.textoDescricaoProduto.Size = New System.Drawing.Size(192, 20)
        Me.textoDescricaoProduto.TabIndex = 183
        Me.textoDescricaoProduto.Text = "Côdigo:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 20)
        Me.Label1.TabIndex = 176
        Me.Label1.Text = "Designação:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 20)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "P. Unitário:"
        '
        'comboProduto
        '
        Me.comboProduto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboProduto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboProduto.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProduto.FormattingEnabled = True
        Me.comboProduto.Location = New System.Drawing.Point(389, 77)
        Me.comboProduto.Name = "comboProduto"
        Me.comboProduto.Size = New System.Drawing.Size(238, 29)
        Me.comboProduto.TabIndex = 195
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(385, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(242, 20)
        Me.Label9.TabIndex = 197
        Me.Label9.Text = "Designação do produto:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel11, Me.rodapeCodigoServico, Me.ToolStripStatusLabel1, Me.rodapePrecoTotal, Me.ToolStripStatusLabel6, Me.rodapeValorEntregue, Me.ToolStripStatusLabel9, Me.rodapePrecoAPagar, Me.ToolStripStatusLabel5, Me.rodapeTrocoReal, Me.ToolStripStatusLabel3, Me.textoCMV, Me.ToolStripStatusLabel2, Me.rodapeValorCaixaReal, Me.ToolStripStatusLabel8, Me.rodapeValorBancoReal, Me.ToolStripStatusLabel7, Me.rodapeValorCliente})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 419)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(901, 22)
        Me.StatusStrip1.TabIndex = 207
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel4.Text = "Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(45, 17)
        Me.rodapeCodigoCliente.Text = "Padrao"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel1.Text = "        TOTAL: "
        '
        'rodapePrecoTotal
        '
        Me.rodapePrecoTotal.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoTotal.ForeColor = System.Drawing.Color.Green
        Me.rodapePrecoTotal.Name = "rodapePrecoTotal"
        Me.rodapePrecoTotal.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrecoTotal.Text = "0"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel6.Text = "   Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorEntregue.Text = "0"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel9.Text = "   à pagar: "
        '
        'rodapePrecoAPagar
        '
        Me.rodapePrecoAPagar.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoAPagar.ForeColor = System.Drawing.Color.Red
        Me.rodapePrecoAPagar.Name = "rodapePrecoAPagar"
        Me.rodapePrecoAPagar.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrecoAPagar.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel5.Text = "      Troco: "
        '
        'rodapeTrocoReal
        '
        Me.rodapeTrocoReal.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTrocoReal.ForeColor = System.Drawing.Color.Green
        Me.rodapeTrocoReal.Name = "rodapeTrocoReal"
        Me.rodapeTrocoReal.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTrocoReal.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel3.Text = "     CMV: "
        '
        'textoCMV
        '
        Me.textoCMV.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCMV.ForeColor = System.Drawing.Color.Green
        Me.textoCMV.Name = "textoCMV"
        Me.textoCMV.Size = New System.Drawing.Size(14, 17)
        Me.textoCMV.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel2.Text = "   (45): "
        '
        'rodapeValorCaixaReal
        '
        Me.rodapeValorCaixaReal.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixaReal.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorCaixaReal.Name = "rodapeValorCaixaReal"
        Me.rodapeValorCaixaReal.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorCaixaReal.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel8.Text = "   (43): "
        '
        'rodapeValorBancoReal
        '
        Me.rodapeValorBancoReal.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBancoReal.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorBancoReal.Name = "rodapeValorBancoReal"
        Me.rodapeValorBancoReal.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorBancoReal.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel7.Text = "(32)"
        '
        'rodapeValorCliente
        '
        Me.rodapeValorCliente.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorCliente.Name = "rodapeValorCliente"
        Me.rodapeValorCliente.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorCliente.Text = "0"
        '
        'legendaValidacaoCampos
        '
        Me.legendaValidacaoCampos.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidacaoCampos.Font = New System.Drawing.Font("Californian FB", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacaoCampos.Location = New System.Drawing.Point(24, 473)
        Me.legendaValidacaoCampos.Name = "legendaValidacaoCampos"
        Me.legendaValidacaoCampos.Size = New System.Drawing.Size(753, 33)
        Me.legendaValidacaoCampos.TabIndex = 202
        Me.legendaValidacaoCampos.Text = "   Vazio       "
        Me.legendaValidacaoCampos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(431, 181)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(327, 154)
        Me.GroupBox3.TabIndex = 201
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Valores"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.legendaValidacaoVenda)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.textoTrocoVisualizacao)
        Me.Panel1.Controls.Add(Me.textoValorAPagarVisualizacao)
        Me.Panel1.Controls.Add(Me.textoPTVisualizacao)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(321, 135)
        Me.Panel1.TabIndex = 177
        '
        'legendaValidacaoVenda
        '
        Me.legendaValidacaoVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacaoVenda.Location = New System.Drawing.Point(3, 107)
        Me.legendaValidacaoVenda.Name = "legendaValidacaoVenda"
        Me.legendaValidacaoVenda.Size = New System.Drawing.Size(308, 22)
        Me.legendaValidacaoVenda.TabIndex = 191
        Me.legendaValidacaoVenda.Text = "Erro"
        Me.legendaValidacaoVenda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(270, 76)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 26)
        Me.Label22.TabIndex = 208
        Me.Label22.Text = "Kz"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(270, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 26)
        Me.Label23.TabIndex = 207
        Me.Label23.Text = "Kz"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(270, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 26)
        Me.Label25.TabIndex = 205
        Me.Label25.Text = "Kz"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoTrocoVisualizacao
        '
        Me.textoTrocoVisualizacao.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTrocoVisualizacao.Location = New System.Drawing.Point(133, 75)
        Me.textoTrocoVisualizacao.Name = "textoTrocoVisualizacao"
        Me.textoTrocoVisualizacao.Size = New System.Drawing.Size(121, 27)
        Me.textoTrocoVisualizacao.TabIndex = 193
        Me.textoTrocoVisualizacao.Text = "777"
        '
        'textoValorAPagarVisualizacao
        '
        Me.textoValorAPagarVisualizacao.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorAPagarVisualizacao.Location = New System.Drawing.Point(133, 40)
        Me.textoValorAPagarVisualizacao.Name = "textoValorAPagarVisualizacao"
        Me.textoValorAPagarVisualizacao.Size = New System.Drawing.Size(121, 27)
        Me.textoValorAPagarVisualizacao.TabIndex = 192
        Me.textoValorAPagarVisualizacao.Text = "777"
        '
        'textoPTVisualizacao
        '
        Me.textoPTVisualizacao.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPTVisualizacao.Location = New System.Drawing.Point(133, 4)
        Me.textoPTVisualizacao.Name = "textoPTVisualizacao"
        Me.textoPTVisualizacao.Size = New System.Drawing.Size(121, 27)
        Me.textoPTVisualizacao.TabIndex = 190
        Me.textoPTVisualizacao.Text = "777"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 29)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "V. total:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 29)
        Me.Label5.TabIndex = 137
        Me.Label5.Text = "Troco:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(7, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 29)
        Me.Label14.TabIndex = 186
        Me.Label14.Text = "V. à pagar:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.panelPagamentos)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(374, 154)
        Me.GroupBox2.TabIndex = 200
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pagamento"
        '
        'panelPagamentos
        '
        Me.panelPagamentos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelPagamentos.Controls.Add(Me.Label19)
        Me.panelPagamentos.Controls.Add(Me.Label17)
        Me.panelPagamentos.Controls.Add(Me.textoValorBancoInformado)
        Me.panelPagamentos.Controls.Add(Me.textoValorCaixaInformado)
        Me.panelPagamentos.Controls.Add(Me.Label16)
        Me.panelPagamentos.Controls.Add(Me.Label15)
        Me.panelPagamentos.Controls.Add(Me.Label11)
        Me.panelPagamentos.Controls.Add(Me.comboModalidadePagamento)
        Me.panelPagamentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelPagamentos.Location = New System.Drawing.Point(3, 16)
        Me.panelPagamentos.Name = "panelPagamentos"
        Me.panelPagamentos.Size = New System.Drawing.Size(368, 135)
        Me.panelPagamentos.TabIndex = 177
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(260, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 26)
        Me.Label19.TabIndex = 202
        Me.Label19.Text = "Kz"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(260, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 26)
        Me.Label17.TabIndex = 201
        Me.Label17.Text = "Kz"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoValorBancoInformado
        '
        Me.textoValorBancoInformado.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorBancoInformado.Location = New System.Drawing.Point(135, 76)
        Me.textoValorBancoInformado.Name = "textoValorBancoInformado"
        Me.textoValorBancoInformado.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.textoValorBancoInformado.Size = New System.Drawing.Size(115, 28)
        Me.textoValorBancoInformado.TabIndex = 200
        Me.textoValorBancoInformado.Text = "777"
        '
        'textoValorCaixaInformado
        '
        Me.textoValorCaixaInformado.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCaixaInformado.Location = New System.Drawing.Point(135, 42)
        Me.textoValorCaixaInformado.Name = "textoValorCaixaInformado"
        Me.textoValorCaixaInformado.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.textoValorCaixaInformado.Size = New System.Drawing.Size(115, 28)
        Me.textoValorCaixaInformado.TabIndex = 199
        Me.textoValorCaixaInformado.Text = "777"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 77)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 28)
        Me.Label16.TabIndex = 192
        Me.Label16.Text = "Banco:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 28)
        Me.Label15.TabIndex = 191
        Me.Label15.Text = "À dinheiro:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 27)
        Me.Label11.TabIndex = 183
        Me.Label11.Text = "Modalidade:"
        '
        'comboModalidadePagamento
        '
        Me.comboModalidadePagamento.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.HistoryList
        Me.comboModalidadePagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboModalidadePagamento.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboModalidadePagamento.FormattingEnabled = True
        Me.comboModalidadePagamento.Items.AddRange(New Object() {"à Dinheiro", "Check/Multicaixa", "à Prazo", "Misto"})
        Me.comboModalidadePagamento.Location = New System.Drawing.Point(135, 6)
        Me.comboModalidadePagamento.Name = "comboModalidadePagamento"
        Me.comboModalidadePagamento.Size = New System.Drawing.Size(219, 30)
        Me.comboModalidadePagamento.TabIndex = 190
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
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(569, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(186, 26)
        Me.Button5.TabIndex = 208
        Me.Button5.Text = "Factura em criação"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(434, 341)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(321, 66)
        Me.Button1.TabIndex = 209
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'rodapeCodigoServico
        '
        Me.rodapeCodigoServico.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServico.Name = "rodapeCodigoServico"
        Me.rodapeCodigoServico.Size = New System.Drawing.Size(37, 17)
        Me.rodapeCodigoServico.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel11.Text = "   Servico:"
        '
        'FpPrestacaoDeServicos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.legendaValidacaoCampos)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.comboProduto)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.textoNomeCliente)
        Me.Controls.Add(Me.Label13)
        Me.Name = "FpPrestacaoDeServicos"
        Me.Size = New System.Drawing.Size(901, 441)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.panelPagamentos.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents textoNomeCliente As System.Windows.Forms.RichTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents textoPrecoUnitario As System.Windows.Forms.Label
    Friend WithEvents textoDescricaoProduto As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboProduto As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorEntregue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoAPagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTrocoReal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoCMV As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixaReal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBancoReal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaValidacaoCampos As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents legendaValidacaoVenda As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents textoTrocoVisualizacao As System.Windows.Forms.RichTextBox
    Friend WithEvents textoValorAPagarVisualizacao As System.Windows.Forms.RichTextBox
    Friend WithEvents textoPTVisualizacao As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents panelPagamentos As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents textoValorBancoInformado As System.Windows.Forms.RichTextBox
    Friend WithEvents textoValorCaixaInformado As System.Windows.Forms.RichTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents comboModalidadePagamento As System.Windows.Forms.ComboBox
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServico As System.Windows.Forms.ToolStripStatusLabel

End Class
