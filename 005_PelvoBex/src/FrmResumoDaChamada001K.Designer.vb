<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmResumoDaChamada001K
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
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.painelTopo = New System.Windows.Forms.Panel()
        Me.labelData = New System.Windows.Forms.Label()
        Me.textoData = New System.Windows.Forms.DateTimePicker()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendaRodapModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeCodigoPaginaLivro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPaginaLivro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.TabIndex = 1
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.textoData)
        Me.painelTopo.Controls.Add(Me.labelData)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Size = New System.Drawing.Size(900, 44)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.TabIndex = 2
        '
        'labelData
        '
        Me.labelData.AutoSize = True
        Me.labelData.Location = New System.Drawing.Point(12, 15)
        Me.labelData.Text = "Dia:"
        Me.labelData.Name = "labelData"
        Me.labelData.TabIndex = 3
        '
        'textoData
        '
        Me.textoData.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.textoData.Location = New System.Drawing.Point(45, 11)
        Me.textoData.Size = New System.Drawing.Size(110, 20)
        Me.textoData.Name = "textoData"
        Me.textoData.TabIndex = 4
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendaRodapModelo, Me.rodapModelo, Me.legendarodapeCodigoPaginaLivro, Me.rodapeCodigoPaginaLivro})
        Me.RODAPE.Text = "StatusStrip1"
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.TabIndex = 5
        '
        'legendaRodapModelo
        '
        Me.legendaRodapModelo.Text = "Modelo: "
        Me.legendaRodapModelo.Name = "legendaRodapModelo"
        '
        'rodapModelo
        '
        Me.rodapModelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapModelo.Text = "Vazio"
        Me.rodapModelo.Name = "rodapModelo"
        '
        'legendarodapeCodigoPaginaLivro
        '
        Me.legendarodapeCodigoPaginaLivro.Text = "Página: "
        Me.legendarodapeCodigoPaginaLivro.Name = "legendarodapeCodigoPaginaLivro"
        '
        'rodapeCodigoPaginaLivro
        '
        Me.rodapeCodigoPaginaLivro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeCodigoPaginaLivro.Text = "Vazio"
        Me.rodapeCodigoPaginaLivro.Name = "rodapeCodigoPaginaLivro"
        '
        'FrmResumoDaChamada001K
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrmResumoDaChamada001K"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resumo diário da chamada"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents labelData As System.Windows.Forms.Label
    Friend WithEvents textoData As System.Windows.Forms.DateTimePicker
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendaRodapModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeCodigoPaginaLivro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPaginaLivro As System.Windows.Forms.ToolStripStatusLabel
End Class
