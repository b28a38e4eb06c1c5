<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNotaDeCobranca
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
        Me.painelTopo = New System.Windows.Forms.Panel()
        Me.botaoEmitir = New System.Windows.Forms.Button()
        Me.legendavalorDocumento = New System.Windows.Forms.Label()
        Me.valorDocumento = New System.Windows.Forms.Label()
        Me.legendavalorCliente = New System.Windows.Forms.Label()
        Me.valorCliente = New System.Windows.Forms.Label()
        Me.legendavalorEmDivida = New System.Windows.Forms.Label()
        Me.valorEmDivida = New System.Windows.Forms.Label()
        Me.legendatextoValor = New System.Windows.Forms.Label()
        Me.textoValor = New System.Windows.Forms.TextBox()
        Me.legendatextoDesconto = New System.Windows.Forms.Label()
        Me.textoDesconto = New System.Windows.Forms.TextBox()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoEmitir)
        Me.painelTopo.Controls.Add(Me.legendavalorDocumento)
        Me.painelTopo.Controls.Add(Me.valorDocumento)
        Me.painelTopo.Controls.Add(Me.legendavalorCliente)
        Me.painelTopo.Controls.Add(Me.valorCliente)
        Me.painelTopo.Controls.Add(Me.legendavalorEmDivida)
        Me.painelTopo.Controls.Add(Me.valorEmDivida)
        Me.painelTopo.Controls.Add(Me.legendatextoValor)
        Me.painelTopo.Controls.Add(Me.textoValor)
        Me.painelTopo.Controls.Add(Me.legendatextoDesconto)
        Me.painelTopo.Controls.Add(Me.textoDesconto)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(520, 200)
        Me.painelTopo.TabIndex = 0
        'legendavalorDocumento
        Me.legendavalorDocumento.AutoSize = True
        Me.legendavalorDocumento.Location = New System.Drawing.Point(12, 15)
        Me.legendavalorDocumento.Name = "legendavalorDocumento"
        Me.legendavalorDocumento.Text = "Documento:"
        'valorDocumento
        Me.valorDocumento.Location = New System.Drawing.Point(170, 12)
        Me.valorDocumento.Name = "valorDocumento"
        Me.valorDocumento.AutoSize = True
        Me.valorDocumento.TabIndex = 1
        'legendavalorCliente
        Me.legendavalorCliente.AutoSize = True
        Me.legendavalorCliente.Location = New System.Drawing.Point(12, 45)
        Me.legendavalorCliente.Name = "legendavalorCliente"
        Me.legendavalorCliente.Text = "Cliente:"
        'valorCliente
        Me.valorCliente.Location = New System.Drawing.Point(170, 42)
        Me.valorCliente.Name = "valorCliente"
        Me.valorCliente.AutoSize = True
        Me.valorCliente.TabIndex = 2
        'legendavalorEmDivida
        Me.legendavalorEmDivida.AutoSize = True
        Me.legendavalorEmDivida.Location = New System.Drawing.Point(12, 75)
        Me.legendavalorEmDivida.Name = "legendavalorEmDivida"
        Me.legendavalorEmDivida.Text = "Em dívida:"
        'valorEmDivida
        Me.valorEmDivida.Location = New System.Drawing.Point(170, 72)
        Me.valorEmDivida.Name = "valorEmDivida"
        Me.valorEmDivida.AutoSize = True
        Me.valorEmDivida.TabIndex = 3
        'legendatextoValor
        Me.legendatextoValor.AutoSize = True
        Me.legendatextoValor.Location = New System.Drawing.Point(12, 105)
        Me.legendatextoValor.Name = "legendatextoValor"
        Me.legendatextoValor.Text = "Valor a cobrar:"
        'textoValor
        Me.textoValor.Location = New System.Drawing.Point(170, 102)
        Me.textoValor.Name = "textoValor"
        Me.textoValor.Size = New System.Drawing.Size(320, 22)
        Me.textoValor.TabIndex = 4
        'legendatextoDesconto
        Me.legendatextoDesconto.AutoSize = True
        Me.legendatextoDesconto.Location = New System.Drawing.Point(12, 135)
        Me.legendatextoDesconto.Name = "legendatextoDesconto"
        Me.legendatextoDesconto.Text = "Desconto financeiro:"
        'textoDesconto
        Me.textoDesconto.Location = New System.Drawing.Point(170, 132)
        Me.textoDesconto.Name = "textoDesconto"
        Me.textoDesconto.Size = New System.Drawing.Size(320, 22)
        Me.textoDesconto.TabIndex = 5
        'botaoEmitir
        Me.botaoEmitir.Location = New System.Drawing.Point(12, 166)
        Me.botaoEmitir.Name = "botaoEmitir"
        Me.botaoEmitir.Size = New System.Drawing.Size(150, 26)
        Me.botaoEmitir.TabIndex = 6
        Me.botaoEmitir.Text = "Emitir aviso"
        Me.botaoEmitir.UseVisualStyleBackColor = True
        'rodape
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoVenda, Me.rodapeCodigoCliente, Me.rodapeCodigoActividade})
        Me.rodape.Name = "rodape"
        Me.rodape.Visible = False
        'rodapeCodigoVenda
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Text = "Vazio"
        'rodapeCodigoCliente
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Text = "Vazio"
        'rodapeCodigoActividade
        Me.rodapeCodigoActividade.Name = "rodapeCodigoActividade"
        Me.rodapeCodigoActividade.Text = "Vazio"
        'FrmNotaDeCobranca
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 230)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aviso de cobrança"
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmNotaDeCobranca"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoEmitir As System.Windows.Forms.Button
    Friend WithEvents legendavalorDocumento As System.Windows.Forms.Label
    Friend WithEvents valorDocumento As System.Windows.Forms.Label
    Friend WithEvents legendavalorCliente As System.Windows.Forms.Label
    Friend WithEvents valorCliente As System.Windows.Forms.Label
    Friend WithEvents legendavalorEmDivida As System.Windows.Forms.Label
    Friend WithEvents valorEmDivida As System.Windows.Forms.Label
    Friend WithEvents legendatextoValor As System.Windows.Forms.Label
    Friend WithEvents textoValor As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoDesconto As System.Windows.Forms.Label
    Friend WithEvents textoDesconto As System.Windows.Forms.TextBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoActividade As System.Windows.Forms.ToolStripStatusLabel
End Class
