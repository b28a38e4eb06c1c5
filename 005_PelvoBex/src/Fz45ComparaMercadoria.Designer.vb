<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz45ComparaMercadoria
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
        Me.painelTopo = New System.Windows.Forms.Panel()
        Me.legendanumeroSemImposto = New System.Windows.Forms.Label()
        Me.numeroSemImposto = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroImposto = New System.Windows.Forms.Label()
        Me.numeroImposto = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroCaixa = New System.Windows.Forms.Label()
        Me.numeroCaixa = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroBanco = New System.Windows.Forms.Label()
        Me.numeroBanco = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroFornecedor = New System.Windows.Forms.Label()
        Me.numeroFornecedor = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroDesconto = New System.Windows.Forms.Label()
        Me.numeroDesconto = New System.Windows.Forms.NumericUpDown()
        Me.botaoLancar = New System.Windows.Forms.Button()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeMovimento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendanumeroSemImposto)
        Me.painelTopo.Controls.Add(Me.numeroSemImposto)
        Me.painelTopo.Controls.Add(Me.legendanumeroImposto)
        Me.painelTopo.Controls.Add(Me.numeroImposto)
        Me.painelTopo.Controls.Add(Me.legendanumeroCaixa)
        Me.painelTopo.Controls.Add(Me.numeroCaixa)
        Me.painelTopo.Controls.Add(Me.legendanumeroBanco)
        Me.painelTopo.Controls.Add(Me.numeroBanco)
        Me.painelTopo.Controls.Add(Me.legendanumeroFornecedor)
        Me.painelTopo.Controls.Add(Me.numeroFornecedor)
        Me.painelTopo.Controls.Add(Me.legendanumeroDesconto)
        Me.painelTopo.Controls.Add(Me.numeroDesconto)
        Me.painelTopo.Controls.Add(Me.botaoLancar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendanumeroSemImposto
        '
        Me.legendanumeroSemImposto.AutoSize = True
        Me.legendanumeroSemImposto.Location = New System.Drawing.Point(12, 15)
        Me.legendanumeroSemImposto.Name = "legendanumeroSemImposto"
        Me.legendanumeroSemImposto.Text = "Valor da compra sem imposto:"
        '
        'numeroSemImposto
        '
        Me.numeroSemImposto.Location = New System.Drawing.Point(170, 12)
        Me.numeroSemImposto.Name = "numeroSemImposto"
        Me.numeroSemImposto.Size = New System.Drawing.Size(320, 22)
        Me.numeroSemImposto.TabIndex = 1
        Me.numeroSemImposto.DecimalPlaces = 2
        Me.numeroSemImposto.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroImposto
        '
        Me.legendanumeroImposto.AutoSize = True
        Me.legendanumeroImposto.Location = New System.Drawing.Point(12, 45)
        Me.legendanumeroImposto.Name = "legendanumeroImposto"
        Me.legendanumeroImposto.Text = "Imposto de consumo:"
        '
        'numeroImposto
        '
        Me.numeroImposto.Location = New System.Drawing.Point(170, 42)
        Me.numeroImposto.Name = "numeroImposto"
        Me.numeroImposto.Size = New System.Drawing.Size(320, 22)
        Me.numeroImposto.TabIndex = 2
        Me.numeroImposto.DecimalPlaces = 2
        Me.numeroImposto.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroCaixa
        '
        Me.legendanumeroCaixa.AutoSize = True
        Me.legendanumeroCaixa.Location = New System.Drawing.Point(12, 75)
        Me.legendanumeroCaixa.Name = "legendanumeroCaixa"
        Me.legendanumeroCaixa.Text = "Pago pela caixa:"
        '
        'numeroCaixa
        '
        Me.numeroCaixa.Location = New System.Drawing.Point(170, 72)
        Me.numeroCaixa.Name = "numeroCaixa"
        Me.numeroCaixa.Size = New System.Drawing.Size(320, 22)
        Me.numeroCaixa.TabIndex = 3
        Me.numeroCaixa.DecimalPlaces = 2
        Me.numeroCaixa.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroBanco
        '
        Me.legendanumeroBanco.AutoSize = True
        Me.legendanumeroBanco.Location = New System.Drawing.Point(12, 105)
        Me.legendanumeroBanco.Name = "legendanumeroBanco"
        Me.legendanumeroBanco.Text = "Pago pelo banco:"
        '
        'numeroBanco
        '
        Me.numeroBanco.Location = New System.Drawing.Point(170, 102)
        Me.numeroBanco.Name = "numeroBanco"
        Me.numeroBanco.Size = New System.Drawing.Size(320, 22)
        Me.numeroBanco.TabIndex = 4
        Me.numeroBanco.DecimalPlaces = 2
        Me.numeroBanco.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroFornecedor
        '
        Me.legendanumeroFornecedor.AutoSize = True
        Me.legendanumeroFornecedor.Location = New System.Drawing.Point(12, 135)
        Me.legendanumeroFornecedor.Name = "legendanumeroFornecedor"
        Me.legendanumeroFornecedor.Text = "A dever ao fornecedor:"
        '
        'numeroFornecedor
        '
        Me.numeroFornecedor.Location = New System.Drawing.Point(170, 132)
        Me.numeroFornecedor.Name = "numeroFornecedor"
        Me.numeroFornecedor.Size = New System.Drawing.Size(320, 22)
        Me.numeroFornecedor.TabIndex = 5
        Me.numeroFornecedor.DecimalPlaces = 2
        Me.numeroFornecedor.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroDesconto
        '
        Me.legendanumeroDesconto.AutoSize = True
        Me.legendanumeroDesconto.Location = New System.Drawing.Point(12, 165)
        Me.legendanumeroDesconto.Name = "legendanumeroDesconto"
        Me.legendanumeroDesconto.Text = "Desconto:"
        '
        'numeroDesconto
        '
        Me.numeroDesconto.Location = New System.Drawing.Point(170, 162)
        Me.numeroDesconto.Name = "numeroDesconto"
        Me.numeroDesconto.Size = New System.Drawing.Size(320, 22)
        Me.numeroDesconto.TabIndex = 6
        Me.numeroDesconto.DecimalPlaces = 2
        Me.numeroDesconto.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'botaoLancar
        '
        Me.botaoLancar.Location = New System.Drawing.Point(12, 192)
        Me.botaoLancar.Name = "botaoLancar"
        Me.botaoLancar.Size = New System.Drawing.Size(150, 26)
        Me.botaoLancar.TabIndex = 7
        Me.botaoLancar.Text = "Lançar a compra"
        Me.botaoLancar.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 230)
        Me.painelTopo.TabIndex = 0
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeMovimento})
        Me.rodape.Location = New System.Drawing.Point(0, 478)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(820, 22)
        Me.rodape.TabIndex = 8
        '
        'rodapeMovimento
        '
        Me.rodapeMovimento.Name = "rodapeMovimento"
        Me.rodapeMovimento.Text = "Vazio"
        '
        'Fz45ComparaMercadoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "Fz45ComparaMercadoria"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendanumeroSemImposto As System.Windows.Forms.Label
    Friend WithEvents numeroSemImposto As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroImposto As System.Windows.Forms.Label
    Friend WithEvents numeroImposto As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroCaixa As System.Windows.Forms.Label
    Friend WithEvents numeroCaixa As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroBanco As System.Windows.Forms.Label
    Friend WithEvents numeroBanco As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroFornecedor As System.Windows.Forms.Label
    Friend WithEvents numeroFornecedor As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroDesconto As System.Windows.Forms.Label
    Friend WithEvents numeroDesconto As System.Windows.Forms.NumericUpDown
    Friend WithEvents botaoLancar As System.Windows.Forms.Button
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeMovimento As System.Windows.Forms.ToolStripStatusLabel
End Class
