<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDetalheDetalhadoServico
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.legendaNomeServico = New System.Windows.Forms.Label()
        Me.textoDescricao = New System.Windows.Forms.TextBox()
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoDetalhe = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        Me.legendaNomeServico.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaNomeServico.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Bold)
        Me.legendaNomeServico.Name = "legendaNomeServico"
        Me.legendaNomeServico.Size = New System.Drawing.Size(460, 30)
        Me.legendaNomeServico.Text = "Serviço"
        Me.textoDescricao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoDescricao.Multiline = True
        Me.textoDescricao.Name = "textoDescricao"
        Me.botaoGuardar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(460, 33)
        Me.botaoGuardar.Text = "GUARDAR"
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoVenda, Me.rodapeCodigoDetalhe, Me.rodapeEhProforma})
        Me.rodape.Name = "rodape"
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Text = "Vazio"
        Me.rodapeCodigoDetalhe.Name = "rodapeCodigoDetalhe"
        Me.rodapeCodigoDetalhe.Text = "Vazio"
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Text = "False"
        Me.ClientSize = New System.Drawing.Size(460, 260)
        Me.Controls.Add(Me.textoDescricao)
        Me.Controls.Add(Me.legendaNomeServico)
        Me.Controls.Add(Me.botaoGuardar)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmDetalheDetalhadoServico"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Descrição do serviço"
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents legendaNomeServico As System.Windows.Forms.Label
    Friend WithEvents textoDescricao As System.Windows.Forms.TextBox
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoDetalhe As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
End Class
