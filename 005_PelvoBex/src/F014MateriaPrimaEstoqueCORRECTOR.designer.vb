<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F014MateriaPrimaEstoqueCORRECTOR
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMatPrima = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSubContadeRegisto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdFornecedor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdLote = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeExistencia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePU = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoTotalSemImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeImpostoDeConsumo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.selectorMostraDetalhes = New System.Windows.Forms.CheckBox()
        Me.textoQuantidade = New System.Windows.Forms.RichTextBox()
        Me.textoExistencia = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.textoPrecoUnitario = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoFornecedor = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoNomeDaMatPri = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaCustoReal = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.legendaPrecoComImposto = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.legendaIpostoDeConsumo = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.legendaPrecoSemImposto = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(697, 314)
        Me.Panel1.TabIndex = 140
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.StatusStrip1)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 25)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(697, 289)
        Me.Panel3.TabIndex = 167
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoMatPrima, Me.ToolStripStatusLabel3, Me.rodapeSubContadeRegisto, Me.ToolStripStatusLabel2, Me.rodapeIdFornecedor, Me.ToolStripStatusLabel4, Me.rodapeIdLote, Me.ToolStripStatusLabel7, Me.rodapeExistencia, Me.ToolStripStatusLabel10, Me.rodapePU, Me.ToolStripStatusLabel6, Me.rodapePrecoTotalSemImposto, Me.ToolStripStatusLabel8, Me.rodapeImpostoDeConsumo, Me.ToolStripStatusLabel5, Me.rodapeValoCaixa})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 267)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(697, 22)
        Me.StatusStrip1.TabIndex = 185
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel1.Text = "Id: "
        '
        'rodapeCodigoMatPrima
        '
        Me.rodapeCodigoMatPrima.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMatPrima.Name = "rodapeCodigoMatPrima"
        Me.rodapeCodigoMatPrima.Size = New System.Drawing.Size(37, 17)
        Me.rodapeCodigoMatPrima.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel3.Text = "Conta:"
        '
        'rodapeSubContadeRegisto
        '
        Me.rodapeSubContadeRegisto.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSubContadeRegisto.Name = "rodapeSubContadeRegisto"
        Me.rodapeSubContadeRegisto.Size = New System.Drawing.Size(37, 17)
        Me.rodapeSubContadeRegisto.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel2.Text = "Id Forn:"
        '
        'rodapeIdFornecedor
        '
        Me.rodapeIdFornecedor.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdFornecedor.Name = "rodapeIdFornecedor"
        Me.rodapeIdFornecedor.Size = New System.Drawing.Size(37, 17)
        Me.rodapeIdFornecedor.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel4.Text = "Lote: "
        '
        'rodapeIdLote
        '
        Me.rodapeIdLote.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdLote.Name = "rodapeIdLote"
        Me.rodapeIdLote.Size = New System.Drawing.Size(37, 17)
        Me.rodapeIdLote.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel7.Text = "Existência: "
        '
        'rodapeExistencia
        '
        Me.rodapeExistencia.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeExistencia.ForeColor = System.Drawing.Color.Green
        Me.rodapeExistencia.Name = "rodapeExistencia"
        Me.rodapeExistencia.Size = New System.Drawing.Size(34, 17)
        Me.rodapeExistencia.Text = "Vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel10.Text = " P. U: "
        '
        'rodapePU
        '
        Me.rodapePU.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePU.Name = "rodapePU"
        Me.rodapePU.Size = New System.Drawing.Size(34, 17)
        Me.rodapePU.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel6.Text = "..... P.T s/i: "
        '
        'rodapePrecoTotalSemImposto
        '
        Me.rodapePrecoTotalSemImposto.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoTotalSemImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapePrecoTotalSemImposto.Name = "rodapePrecoTotalSemImposto"
        Me.rodapePrecoTotalSemImposto.Size = New System.Drawing.Size(34, 17)
        Me.rodapePrecoTotalSemImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel8.Text = "I. C:"
        '
        'rodapeImpostoDeConsumo
        '
        Me.rodapeImpostoDeConsumo.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeImpostoDeConsumo.ForeColor = System.Drawing.Color.Red
        Me.rodapeImpostoDeConsumo.Name = "rodapeImpostoDeConsumo"
        Me.rodapeImpostoDeConsumo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeImpostoDeConsumo.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel5.Text = "Caixa: "
        '
        'rodapeValoCaixa
        '
        Me.rodapeValoCaixa.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValoCaixa.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValoCaixa.Name = "rodapeValoCaixa"
        Me.rodapeValoCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeValoCaixa.Text = "Vazio"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.botaoGuardar)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.selectorMostraDetalhes)
        Me.GroupBox2.Controls.Add(Me.textoQuantidade)
        Me.GroupBox2.Controls.Add(Me.textoExistencia)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.textoPrecoUnitario)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.textoFornecedor)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.textoNomeDaMatPri)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(421, 242)
        Me.GroupBox2.TabIndex = 166
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dados do Item"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(19, 200)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(143, 29)
        Me.Button1.TabIndex = 176
        Me.Button1.Text = "Cancelar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 140)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(206, 29)
        Me.Label12.TabIndex = 190
        Me.Label12.Text = "Quantidade por reduzir:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'selectorMostraDetalhes
        '
        Me.selectorMostraDetalhes.AutoSize = True
        Me.selectorMostraDetalhes.Checked = True
        Me.selectorMostraDetalhes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selectorMostraDetalhes.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostraDetalhes.Location = New System.Drawing.Point(12, 175)
        Me.selectorMostraDetalhes.Name = "selectorMostraDetalhes"
        Me.selectorMostraDetalhes.Size = New System.Drawing.Size(323, 19)
        Me.selectorMostraDetalhes.TabIndex = 188
        Me.selectorMostraDetalhes.Text = "Apresentar balancete de verificação, após o lançamento"
        Me.selectorMostraDetalhes.UseVisualStyleBackColor = True
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Font = New System.Drawing.Font("Californian FB", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(220, 140)
        Me.textoQuantidade.Multiline = False
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(192, 29)
        Me.textoQuantidade.TabIndex = 183
        Me.textoQuantidade.Text = ""
        '
        'textoExistencia
        '
        Me.textoExistencia.BackColor = System.Drawing.Color.LightGray
        Me.textoExistencia.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoExistencia.Location = New System.Drawing.Point(130, 104)
        Me.textoExistencia.Name = "textoExistencia"
        Me.textoExistencia.Size = New System.Drawing.Size(282, 23)
        Me.textoExistencia.TabIndex = 194
        Me.textoExistencia.Text = "Vazio:"
        Me.textoExistencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 23)
        Me.Label7.TabIndex = 193
        Me.Label7.Text = "Existências:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPrecoUnitario
        '
        Me.textoPrecoUnitario.BackColor = System.Drawing.Color.LightGray
        Me.textoPrecoUnitario.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoUnitario.Location = New System.Drawing.Point(130, 76)
        Me.textoPrecoUnitario.Name = "textoPrecoUnitario"
        Me.textoPrecoUnitario.Size = New System.Drawing.Size(282, 23)
        Me.textoPrecoUnitario.TabIndex = 192
        Me.textoPrecoUnitario.Text = "Vazio:"
        Me.textoPrecoUnitario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 23)
        Me.Label10.TabIndex = 191
        Me.Label10.Text = "P. Unitário:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoFornecedor
        '
        Me.textoFornecedor.BackColor = System.Drawing.Color.LightGray
        Me.textoFornecedor.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoFornecedor.Location = New System.Drawing.Point(130, 48)
        Me.textoFornecedor.Name = "textoFornecedor"
        Me.textoFornecedor.Size = New System.Drawing.Size(282, 23)
        Me.textoFornecedor.TabIndex = 188
        Me.textoFornecedor.Text = "Vazio:"
        Me.textoFornecedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 23)
        Me.Label4.TabIndex = 186
        Me.Label4.Text = "Fornecedor:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNomeDaMatPri
        '
        Me.textoNomeDaMatPri.BackColor = System.Drawing.Color.LightGray
        Me.textoNomeDaMatPri.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeDaMatPri.Location = New System.Drawing.Point(130, 20)
        Me.textoNomeDaMatPri.Name = "textoNomeDaMatPri"
        Me.textoNomeDaMatPri.Size = New System.Drawing.Size(282, 23)
        Me.textoNomeDaMatPri.TabIndex = 179
        Me.textoNomeDaMatPri.Text = "Vazio:"
        Me.textoNomeDaMatPri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 23)
        Me.Label6.TabIndex = 178
        Me.Label6.Text = "M. Prima:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoGuardar
        '
        Me.botaoGuardar.BackColor = System.Drawing.Color.White
        Me.botaoGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGuardar.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGuardar.ForeColor = System.Drawing.Color.Green
        Me.botaoGuardar.Location = New System.Drawing.Point(192, 200)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(143, 29)
        Me.botaoGuardar.TabIndex = 168
        Me.botaoGuardar.Text = "Salvar"
        Me.botaoGuardar.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(697, 25)
        Me.Panel2.TabIndex = 166
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(697, 25)
        Me.Label5.TabIndex = 160
        Me.Label5.Text = "ESTORNO: Devolução de Matérias-primas"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Location = New System.Drawing.Point(435, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(252, 238)
        Me.GroupBox3.TabIndex = 188
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detalhes"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.legendaCustoReal)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.legendaPrecoComImposto)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.legendaIpostoDeConsumo)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.legendaPrecoSemImposto)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(246, 219)
        Me.Panel4.TabIndex = 0
        '
        'legendaCustoReal
        '
        Me.legendaCustoReal.BackColor = System.Drawing.Color.White
        Me.legendaCustoReal.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCustoReal.ForeColor = System.Drawing.Color.Green
        Me.legendaCustoReal.Location = New System.Drawing.Point(18, 161)
        Me.legendaCustoReal.Name = "legendaCustoReal"
        Me.legendaCustoReal.Size = New System.Drawing.Size(206, 27)
        Me.legendaCustoReal.TabIndex = 199
        Me.legendaCustoReal.Text = "Vazio"
        Me.legendaCustoReal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 133)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 21)
        Me.Label8.TabIndex = 198
        Me.Label8.Text = "Valor por devolver na caixa:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoComImposto
        '
        Me.legendaPrecoComImposto.BackColor = System.Drawing.Color.White
        Me.legendaPrecoComImposto.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoComImposto.ForeColor = System.Drawing.Color.Green
        Me.legendaPrecoComImposto.Location = New System.Drawing.Point(156, 49)
        Me.legendaPrecoComImposto.Name = "legendaPrecoComImposto"
        Me.legendaPrecoComImposto.Size = New System.Drawing.Size(68, 21)
        Me.legendaPrecoComImposto.TabIndex = 197
        Me.legendaPrecoComImposto.Text = "Vazio"
        Me.legendaPrecoComImposto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 21)
        Me.Label2.TabIndex = 196
        Me.Label2.Text = "Preço (com imposto):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaIpostoDeConsumo
        '
        Me.legendaIpostoDeConsumo.BackColor = System.Drawing.Color.White
        Me.legendaIpostoDeConsumo.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIpostoDeConsumo.ForeColor = System.Drawing.Color.Green
        Me.legendaIpostoDeConsumo.Location = New System.Drawing.Point(156, 25)
        Me.legendaIpostoDeConsumo.Name = "legendaIpostoDeConsumo"
        Me.legendaIpostoDeConsumo.Size = New System.Drawing.Size(68, 21)
        Me.legendaIpostoDeConsumo.TabIndex = 195
        Me.legendaIpostoDeConsumo.Text = "Vazio"
        Me.legendaIpostoDeConsumo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(142, 21)
        Me.Label21.TabIndex = 194
        Me.Label21.Text = "Imposto de  Consumo:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaPrecoSemImposto
        '
        Me.legendaPrecoSemImposto.BackColor = System.Drawing.Color.White
        Me.legendaPrecoSemImposto.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoSemImposto.ForeColor = System.Drawing.Color.Green
        Me.legendaPrecoSemImposto.Location = New System.Drawing.Point(156, 4)
        Me.legendaPrecoSemImposto.Name = "legendaPrecoSemImposto"
        Me.legendaPrecoSemImposto.Size = New System.Drawing.Size(68, 21)
        Me.legendaPrecoSemImposto.TabIndex = 193
        Me.legendaPrecoSemImposto.Text = "Vazio"
        Me.legendaPrecoSemImposto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(142, 21)
        Me.Label19.TabIndex = 192
        Me.Label19.Text = "Preço (sem imposto):"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'F014MateriaPrimaEstoqueCORRECTOR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 314)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F014MateriaPrimaEstoqueCORRECTOR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ESTORNO"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents selectorMostraDetalhes As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMatPrima As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSubContadeRegisto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdFornecedor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoNomeDaMatPri As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdLote As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoFornecedor As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents textoPrecoUnitario As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoExistencia As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents textoQuantidade As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoTotalSemImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExistencia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeImpostoDeConsumo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePU As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents legendaCustoReal As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoComImposto As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaIpostoDeConsumo As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoSemImposto As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
