<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNCBView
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
        Me.botaoImprimir = New System.Windows.Forms.Button()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoNotaCobranca = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTestando = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        Me.botaoImprimir.Dock = System.Windows.Forms.DockStyle.Top
        Me.botaoImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoImprimir.ForeColor = System.Drawing.Color.Green
        Me.botaoImprimir.Name = "botaoImprimir"
        Me.botaoImprimir.Size = New System.Drawing.Size(823, 33)
        Me.botaoImprimir.Text = "IMPRIMIR"
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoNotaCobranca, Me.rodapeVia, Me.rodapeModelo, Me.rodapeTestando})
        Me.rodape.Name = "rodape"
        Me.rodapeCodigoNotaCobranca.Name = "rodapeCodigoNotaCobranca"
        Me.rodapeCodigoNotaCobranca.Text = "0"
        Me.rodapeVia.Name = "rodapeVia"
        Me.rodapeVia.Text = "1"
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Text = "Vazio"
        Me.rodapeTestando.Name = "rodapeTestando"
        Me.rodapeTestando.Text = "Vazio"
        Me.ClientSize = New System.Drawing.Size(823, 423)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.botaoImprimir)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmNCBView"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Visualizando Nota de Cobrança"
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents botaoImprimir As System.Windows.Forms.Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoNotaCobranca As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTestando As System.Windows.Forms.ToolStripStatusLabel
End Class
