<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz45ServicoTerceirosNovo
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
        Me.legendacomboSubConta = New System.Windows.Forms.Label()
        Me.comboSubConta = New System.Windows.Forms.ComboBox()
        Me.legendatextoHistorico = New System.Windows.Forms.Label()
        Me.textoHistorico = New System.Windows.Forms.TextBox()
        Me.legendanumeroCusto = New System.Windows.Forms.Label()
        Me.numeroCusto = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroImposto = New System.Windows.Forms.Label()
        Me.numeroImposto = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroCaixa = New System.Windows.Forms.Label()
        Me.numeroCaixa = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroBanco = New System.Windows.Forms.Label()
        Me.numeroBanco = New System.Windows.Forms.NumericUpDown()
        Me.legendanumeroFornecedor = New System.Windows.Forms.Label()
        Me.numeroFornecedor = New System.Windows.Forms.NumericUpDown()
        Me.botaoLancar = New System.Windows.Forms.Button()
        Me.painelTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendacomboSubConta)
        Me.painelTopo.Controls.Add(Me.comboSubConta)
        Me.painelTopo.Controls.Add(Me.legendatextoHistorico)
        Me.painelTopo.Controls.Add(Me.textoHistorico)
        Me.painelTopo.Controls.Add(Me.legendanumeroCusto)
        Me.painelTopo.Controls.Add(Me.numeroCusto)
        Me.painelTopo.Controls.Add(Me.legendanumeroImposto)
        Me.painelTopo.Controls.Add(Me.numeroImposto)
        Me.painelTopo.Controls.Add(Me.legendanumeroCaixa)
        Me.painelTopo.Controls.Add(Me.numeroCaixa)
        Me.painelTopo.Controls.Add(Me.legendanumeroBanco)
        Me.painelTopo.Controls.Add(Me.numeroBanco)
        Me.painelTopo.Controls.Add(Me.legendanumeroFornecedor)
        Me.painelTopo.Controls.Add(Me.numeroFornecedor)
        Me.painelTopo.Controls.Add(Me.botaoLancar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendacomboSubConta
        '
        Me.legendacomboSubConta.AutoSize = True
        Me.legendacomboSubConta.Location = New System.Drawing.Point(12, 15)
        Me.legendacomboSubConta.Name = "legendacomboSubConta"
        Me.legendacomboSubConta.Text = "Serviço (conta 75.2):"
        '
        'comboSubConta
        '
        Me.comboSubConta.Location = New System.Drawing.Point(170, 12)
        Me.comboSubConta.Name = "comboSubConta"
        Me.comboSubConta.Size = New System.Drawing.Size(320, 22)
        Me.comboSubConta.TabIndex = 1
        '
        'legendatextoHistorico
        '
        Me.legendatextoHistorico.AutoSize = True
        Me.legendatextoHistorico.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoHistorico.Name = "legendatextoHistorico"
        Me.legendatextoHistorico.Text = "Histórico:"
        '
        'textoHistorico
        '
        Me.textoHistorico.Location = New System.Drawing.Point(170, 42)
        Me.textoHistorico.Name = "textoHistorico"
        Me.textoHistorico.Size = New System.Drawing.Size(320, 22)
        Me.textoHistorico.TabIndex = 2
        Me.textoHistorico.Text = "Serviço de terceiros"
        '
        'legendanumeroCusto
        '
        Me.legendanumeroCusto.AutoSize = True
        Me.legendanumeroCusto.Location = New System.Drawing.Point(12, 75)
        Me.legendanumeroCusto.Name = "legendanumeroCusto"
        Me.legendanumeroCusto.Text = "Custo do serviço:"
        '
        'numeroCusto
        '
        Me.numeroCusto.Location = New System.Drawing.Point(170, 72)
        Me.numeroCusto.Name = "numeroCusto"
        Me.numeroCusto.Size = New System.Drawing.Size(320, 22)
        Me.numeroCusto.TabIndex = 3
        Me.numeroCusto.DecimalPlaces = 2
        Me.numeroCusto.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroImposto
        '
        Me.legendanumeroImposto.AutoSize = True
        Me.legendanumeroImposto.Location = New System.Drawing.Point(12, 105)
        Me.legendanumeroImposto.Name = "legendanumeroImposto"
        Me.legendanumeroImposto.Text = "Imposto de consumo:"
        '
        'numeroImposto
        '
        Me.numeroImposto.Location = New System.Drawing.Point(170, 102)
        Me.numeroImposto.Name = "numeroImposto"
        Me.numeroImposto.Size = New System.Drawing.Size(320, 22)
        Me.numeroImposto.TabIndex = 4
        Me.numeroImposto.DecimalPlaces = 2
        Me.numeroImposto.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroCaixa
        '
        Me.legendanumeroCaixa.AutoSize = True
        Me.legendanumeroCaixa.Location = New System.Drawing.Point(12, 135)
        Me.legendanumeroCaixa.Name = "legendanumeroCaixa"
        Me.legendanumeroCaixa.Text = "Pago pela caixa:"
        '
        'numeroCaixa
        '
        Me.numeroCaixa.Location = New System.Drawing.Point(170, 132)
        Me.numeroCaixa.Name = "numeroCaixa"
        Me.numeroCaixa.Size = New System.Drawing.Size(320, 22)
        Me.numeroCaixa.TabIndex = 5
        Me.numeroCaixa.DecimalPlaces = 2
        Me.numeroCaixa.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroBanco
        '
        Me.legendanumeroBanco.AutoSize = True
        Me.legendanumeroBanco.Location = New System.Drawing.Point(12, 165)
        Me.legendanumeroBanco.Name = "legendanumeroBanco"
        Me.legendanumeroBanco.Text = "Pago pelo banco:"
        '
        'numeroBanco
        '
        Me.numeroBanco.Location = New System.Drawing.Point(170, 162)
        Me.numeroBanco.Name = "numeroBanco"
        Me.numeroBanco.Size = New System.Drawing.Size(320, 22)
        Me.numeroBanco.TabIndex = 6
        Me.numeroBanco.DecimalPlaces = 2
        Me.numeroBanco.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'legendanumeroFornecedor
        '
        Me.legendanumeroFornecedor.AutoSize = True
        Me.legendanumeroFornecedor.Location = New System.Drawing.Point(12, 195)
        Me.legendanumeroFornecedor.Name = "legendanumeroFornecedor"
        Me.legendanumeroFornecedor.Text = "A dever ao fornecedor:"
        '
        'numeroFornecedor
        '
        Me.numeroFornecedor.Location = New System.Drawing.Point(170, 192)
        Me.numeroFornecedor.Name = "numeroFornecedor"
        Me.numeroFornecedor.Size = New System.Drawing.Size(320, 22)
        Me.numeroFornecedor.TabIndex = 7
        Me.numeroFornecedor.DecimalPlaces = 2
        Me.numeroFornecedor.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'botaoLancar
        '
        Me.botaoLancar.Location = New System.Drawing.Point(12, 222)
        Me.botaoLancar.Name = "botaoLancar"
        Me.botaoLancar.Size = New System.Drawing.Size(150, 26)
        Me.botaoLancar.TabIndex = 8
        Me.botaoLancar.Text = "Lançar o serviço"
        Me.botaoLancar.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 260)
        Me.painelTopo.TabIndex = 0
        '
        'Fz45ServicoTerceirosNovo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "Fz45ServicoTerceirosNovo"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendacomboSubConta As System.Windows.Forms.Label
    Friend WithEvents comboSubConta As System.Windows.Forms.ComboBox
    Friend WithEvents legendatextoHistorico As System.Windows.Forms.Label
    Friend WithEvents textoHistorico As System.Windows.Forms.TextBox
    Friend WithEvents legendanumeroCusto As System.Windows.Forms.Label
    Friend WithEvents numeroCusto As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroImposto As System.Windows.Forms.Label
    Friend WithEvents numeroImposto As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroCaixa As System.Windows.Forms.Label
    Friend WithEvents numeroCaixa As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroBanco As System.Windows.Forms.Label
    Friend WithEvents numeroBanco As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendanumeroFornecedor As System.Windows.Forms.Label
    Friend WithEvents numeroFornecedor As System.Windows.Forms.NumericUpDown
    Friend WithEvents botaoLancar As System.Windows.Forms.Button
End Class
