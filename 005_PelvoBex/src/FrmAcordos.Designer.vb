<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAcordos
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
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.legendatextoDesconto = New System.Windows.Forms.Label()
        Me.textoDesconto = New System.Windows.Forms.TextBox()
        Me.legendatextoAcordosDoDesconto = New System.Windows.Forms.Label()
        Me.textoAcordosDoDesconto = New System.Windows.Forms.TextBox()
        Me.legendadataAcordo = New System.Windows.Forms.Label()
        Me.dataAcordo = New System.Windows.Forms.DateTimePicker()
        Me.legendatextoAcordoDoPagamento = New System.Windows.Forms.Label()
        Me.textoAcordoDoPagamento = New System.Windows.Forms.TextBox()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeValorDaVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorDaVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Controls.Add(Me.botaoCancelar)
        Me.painelTopo.Controls.Add(Me.legendatextoDesconto)
        Me.painelTopo.Controls.Add(Me.textoDesconto)
        Me.painelTopo.Controls.Add(Me.legendatextoAcordosDoDesconto)
        Me.painelTopo.Controls.Add(Me.textoAcordosDoDesconto)
        Me.painelTopo.Controls.Add(Me.legendadataAcordo)
        Me.painelTopo.Controls.Add(Me.dataAcordo)
        Me.painelTopo.Controls.Add(Me.legendatextoAcordoDoPagamento)
        Me.painelTopo.Controls.Add(Me.textoAcordoDoPagamento)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(680, 164)
        Me.painelTopo.TabIndex = 0
        '
        'legendatextoDesconto
        '
        Me.legendatextoDesconto.AutoSize = True
        Me.legendatextoDesconto.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoDesconto.Name = "legendatextoDesconto"
        Me.legendatextoDesconto.Text = "Desconto (valor):"
        '
        'textoDesconto
        '
        Me.textoDesconto.Location = New System.Drawing.Point(170, 12)
        Me.textoDesconto.Name = "textoDesconto"
        Me.textoDesconto.Size = New System.Drawing.Size(320, 22)
        Me.textoDesconto.TabIndex = 1
        '
        'legendatextoAcordosDoDesconto
        '
        Me.legendatextoAcordosDoDesconto.AutoSize = True
        Me.legendatextoAcordosDoDesconto.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoAcordosDoDesconto.Name = "legendatextoAcordosDoDesconto"
        Me.legendatextoAcordosDoDesconto.Text = "Acordo do desconto:"
        '
        'textoAcordosDoDesconto
        '
        Me.textoAcordosDoDesconto.Location = New System.Drawing.Point(170, 42)
        Me.textoAcordosDoDesconto.Name = "textoAcordosDoDesconto"
        Me.textoAcordosDoDesconto.Size = New System.Drawing.Size(320, 22)
        Me.textoAcordosDoDesconto.TabIndex = 2
        '
        'legendadataAcordo
        '
        Me.legendadataAcordo.AutoSize = True
        Me.legendadataAcordo.Location = New System.Drawing.Point(12, 75)
        Me.legendadataAcordo.Name = "legendadataAcordo"
        Me.legendadataAcordo.Text = "Data do acordo:"
        '
        'dataAcordo
        '
        Me.dataAcordo.Location = New System.Drawing.Point(170, 72)
        Me.dataAcordo.Name = "dataAcordo"
        Me.dataAcordo.Size = New System.Drawing.Size(320, 22)
        Me.dataAcordo.TabIndex = 3
        '
        'legendatextoAcordoDoPagamento
        '
        Me.legendatextoAcordoDoPagamento.AutoSize = True
        Me.legendatextoAcordoDoPagamento.Location = New System.Drawing.Point(12, 105)
        Me.legendatextoAcordoDoPagamento.Name = "legendatextoAcordoDoPagamento"
        Me.legendatextoAcordoDoPagamento.Text = "Acordo de pagamento:"
        '
        'textoAcordoDoPagamento
        '
        Me.textoAcordoDoPagamento.Location = New System.Drawing.Point(170, 102)
        Me.textoAcordoDoPagamento.Name = "textoAcordoDoPagamento"
        Me.textoAcordoDoPagamento.Size = New System.Drawing.Size(320, 22)
        Me.textoAcordoDoPagamento.TabIndex = 4
        '
        'botaoGuardar
        '
        Me.botaoGuardar.Location = New System.Drawing.Point(12, 130)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 5
        Me.botaoGuardar.Text = "Guardar"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Location = New System.Drawing.Point(172, 130)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(150, 26)
        Me.botaoCancelar.TabIndex = 6
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeActividade, Me.rodapeActividade, Me.legendarodapeCodigoVenda, Me.rodapeCodigoVenda, Me.legendarodapeValorDaVenda, Me.rodapeValorDaVenda})
        Me.RODAPE.Location = New System.Drawing.Point(0, 228)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(680, 22)
        Me.RODAPE.TabIndex = 7
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeActividade
        '
        Me.legendarodapeActividade.Name = "legendarodapeActividade"
        Me.legendarodapeActividade.Text = "Actividade: "
        '
        'rodapeActividade
        '
        Me.rodapeActividade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeActividade.Name = "rodapeActividade"
        Me.rodapeActividade.Text = "Venda"
        '
        'legendarodapeCodigoVenda
        '
        Me.legendarodapeCodigoVenda.Name = "legendarodapeCodigoVenda"
        Me.legendarodapeCodigoVenda.Text = "Documento: "
        '
        'rodapeCodigoVenda
        '
        Me.rodapeCodigoVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Text = "-"
        '
        'legendarodapeValorDaVenda
        '
        Me.legendarodapeValorDaVenda.Name = "legendarodapeValorDaVenda"
        Me.legendarodapeValorDaVenda.Text = "Valor: "
        '
        'rodapeValorDaVenda
        '
        Me.rodapeValorDaVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorDaVenda.Name = "rodapeValorDaVenda"
        Me.rodapeValorDaVenda.Text = "0"
        '
        'FrmAcordos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 250)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrmAcordos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desconto financeiro e acordos"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents legendatextoDesconto As System.Windows.Forms.Label
    Friend WithEvents textoDesconto As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoAcordosDoDesconto As System.Windows.Forms.Label
    Friend WithEvents textoAcordosDoDesconto As System.Windows.Forms.TextBox
    Friend WithEvents legendadataAcordo As System.Windows.Forms.Label
    Friend WithEvents dataAcordo As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendatextoAcordoDoPagamento As System.Windows.Forms.Label
    Friend WithEvents textoAcordoDoPagamento As System.Windows.Forms.TextBox
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeValorDaVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorDaVenda As System.Windows.Forms.ToolStripStatusLabel
End Class
