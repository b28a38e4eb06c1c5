<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_StockTransferencia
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoDaFabrica = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodaprDiarioEstoque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPacote = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoPrecoTotal = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comboLote = New System.Windows.Forms.ComboBox()
        Me.legendaProduto = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoDataExpiracao = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.RichTextBox()
        Me.botaoAdd = New System.Windows.Forms.Button()
        Me.textoQuantidade = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.textoPrecoCompra = New System.Windows.Forms.RichTextBox()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCustoTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(696, 331)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(172, 36)
        Me.Label7.TabIndex = 94
        Me.Label7.Text = "Preço compra:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.rodapeCodigoDaFabrica, Me.ToolStripStatusLabel3, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel1, Me.rodaprDiarioEstoque, Me.ToolStripStatusLabel2, Me.rodapeCodigoPacote, Me.ToolStripStatusLabel4, Me.rodapeCustoTotal})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 453)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1097, 25)
        Me.StatusStrip1.TabIndex = 109
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(64, 20)
        Me.ToolStripStatusLabel5.Text = "Fábrica: "
        '
        'rodapeCodigoDaFabrica
        '
        Me.rodapeCodigoDaFabrica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoDaFabrica.Name = "rodapeCodigoDaFabrica"
        Me.rodapeCodigoDaFabrica.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoDaFabrica.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(85, 20)
        Me.ToolStripStatusLabel3.Text = "C. Produto: "
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Size = New System.Drawing.Size(36, 20)
        Me.rodapeCodigoProduto.Text = "001"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(140, 20)
        Me.ToolStripStatusLabel1.Text = "Diário do Estoque:  "
        '
        'rodaprDiarioEstoque
        '
        Me.rodaprDiarioEstoque.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodaprDiarioEstoque.Name = "rodaprDiarioEstoque"
        Me.rodaprDiarioEstoque.Size = New System.Drawing.Size(95, 20)
        Me.rodaprDiarioEstoque.Text = "13/02/2019"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(69, 20)
        Me.ToolStripStatusLabel2.Text = "  Pacote: "
        '
        'rodapeCodigoPacote
        '
        Me.rodapeCodigoPacote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPacote.Name = "rodapeCodigoPacote"
        Me.rodapeCodigoPacote.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoPacote.Text = "Vazio"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1097, 453)
        Me.Panel1.TabIndex = 110
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.textoPrecoTotal)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.comboLote)
        Me.GroupBox1.Controls.Add(Me.legendaProduto)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.textoDataExpiracao)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.textoComentario)
        Me.GroupBox1.Controls.Add(Me.botaoAdd)
        Me.GroupBox1.Controls.Add(Me.textoQuantidade)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.textoPrecoCompra)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1093, 449)
        Me.GroupBox1.TabIndex = 119
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Adição de produto no stock"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(719, 413)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(149, 36)
        Me.Label9.TabIndex = 124
        Me.Label9.Text = "p. t:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPrecoTotal
        '
        Me.textoPrecoTotal.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoTotal.Location = New System.Drawing.Point(876, 413)
        Me.textoPrecoTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.textoPrecoTotal.Name = "textoPrecoTotal"
        Me.textoPrecoTotal.Size = New System.Drawing.Size(132, 36)
        Me.textoPrecoTotal.TabIndex = 125
        Me.textoPrecoTotal.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 140)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(212, 36)
        Me.Label6.TabIndex = 122
        Me.Label6.Text = "Selecione um lote:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboLote
        '
        Me.comboLote.FormattingEnabled = True
        Me.comboLote.Location = New System.Drawing.Point(228, 140)
        Me.comboLote.Margin = New System.Windows.Forms.Padding(4)
        Me.comboLote.Name = "comboLote"
        Me.comboLote.Size = New System.Drawing.Size(505, 35)
        Me.comboLote.TabIndex = 121
        '
        'legendaProduto
        '
        Me.legendaProduto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaProduto.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaProduto.Location = New System.Drawing.Point(4, 31)
        Me.legendaProduto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaProduto.Name = "legendaProduto"
        Me.legendaProduto.Size = New System.Drawing.Size(731, 78)
        Me.legendaProduto.TabIndex = 119
        Me.legendaProduto.Text = "Vazio"
        Me.legendaProduto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(719, 374)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 36)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Quantidade:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 284)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(172, 36)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Comentário:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(696, 284)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(172, 36)
        Me.Label4.TabIndex = 117
        Me.Label4.Text = "Data de expirção:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataExpiracao
        '
        Me.textoDataExpiracao.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataExpiracao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataExpiracao.Location = New System.Drawing.Point(200, 240)
        Me.textoDataExpiracao.Margin = New System.Windows.Forms.Padding(4)
        Me.textoDataExpiracao.Name = "textoDataExpiracao"
        Me.textoDataExpiracao.Size = New System.Drawing.Size(268, 35)
        Me.textoDataExpiracao.TabIndex = 107
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(876, 284)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(179, 35)
        Me.DateTimePicker1.TabIndex = 116
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 240)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(172, 36)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "Data da compra:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoComentario
        '
        Me.textoComentario.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentario.Location = New System.Drawing.Point(200, 284)
        Me.textoComentario.Margin = New System.Windows.Forms.Padding(4)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(268, 62)
        Me.textoComentario.TabIndex = 115
        Me.textoComentario.Text = ""
        '
        'botaoAdd
        '
        Me.botaoAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAdd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdd.Location = New System.Drawing.Point(341, 354)
        Me.botaoAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.botaoAdd.Name = "botaoAdd"
        Me.botaoAdd.Size = New System.Drawing.Size(128, 39)
        Me.botaoAdd.TabIndex = 111
        Me.botaoAdd.Text = "Gravar"
        Me.botaoAdd.UseVisualStyleBackColor = True
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(876, 374)
        Me.textoQuantidade.Margin = New System.Windows.Forms.Padding(4)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(132, 36)
        Me.textoQuantidade.TabIndex = 114
        Me.textoQuantidade.Text = ""
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(205, 354)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 39)
        Me.Button1.TabIndex = 112
        Me.Button1.Text = "Cancelar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'textoPrecoCompra
        '
        Me.textoPrecoCompra.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoCompra.Location = New System.Drawing.Point(876, 331)
        Me.textoPrecoCompra.Margin = New System.Windows.Forms.Padding(4)
        Me.textoPrecoCompra.Name = "textoPrecoCompra"
        Me.textoPrecoCompra.Size = New System.Drawing.Size(132, 35)
        Me.textoPrecoCompra.TabIndex = 113
        Me.textoPrecoCompra.Text = ""
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(92, 20)
        Me.ToolStripStatusLabel4.Text = " Custo total: "
        '
        'rodapeCustoTotal
        '
        Me.rodapeCustoTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCustoTotal.Name = "rodapeCustoTotal"
        Me.rodapeCustoTotal.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCustoTotal.Text = "Vazio"
        '
        'F_StockTransferencia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1097, 478)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_StockTransferencia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Add Estoque"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodaprDiarioEstoque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoDataExpiracao As System.Windows.Forms.DateTimePicker
    Friend WithEvents botaoAdd As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents textoComentario As System.Windows.Forms.RichTextBox
    Friend WithEvents textoQuantidade As System.Windows.Forms.RichTextBox
    Friend WithEvents textoPrecoCompra As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaProduto As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comboLote As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPacote As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoDaFabrica As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoPrecoTotal As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCustoTotal As System.Windows.Forms.ToolStripStatusLabel
End Class
