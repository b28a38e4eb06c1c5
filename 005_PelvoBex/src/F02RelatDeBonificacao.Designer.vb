<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02RelatDeBonificacao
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
        Me.labelTaxa = New System.Windows.Forms.Label()
        Me.textoTaxa = New System.Windows.Forms.TextBox()
        Me.botaoMostrar = New System.Windows.Forms.Button()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeFim = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFim = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.painelTopo.Controls.Add(Me.botaoMostrar)
        Me.painelTopo.Controls.Add(Me.textoTaxa)
        Me.painelTopo.Controls.Add(Me.labelTaxa)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Size = New System.Drawing.Size(900, 44)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.TabIndex = 2
        '
        'labelTaxa
        '
        Me.labelTaxa.AutoSize = True
        Me.labelTaxa.Location = New System.Drawing.Point(12, 15)
        Me.labelTaxa.Text = "Taxa do bónus (%):"
        Me.labelTaxa.Name = "labelTaxa"
        Me.labelTaxa.TabIndex = 3
        '
        'textoTaxa
        '
        Me.textoTaxa.Location = New System.Drawing.Point(120, 11)
        Me.textoTaxa.Size = New System.Drawing.Size(60, 20)
        Me.textoTaxa.Text = "0"
        Me.textoTaxa.Name = "textoTaxa"
        Me.textoTaxa.TabIndex = 4
        '
        'botaoMostrar
        '
        Me.botaoMostrar.Location = New System.Drawing.Point(195, 9)
        Me.botaoMostrar.Size = New System.Drawing.Size(110, 26)
        Me.botaoMostrar.Text = "Mostrar"
        Me.botaoMostrar.UseVisualStyleBackColor = True
        Me.botaoMostrar.Name = "botaoMostrar"
        Me.botaoMostrar.TabIndex = 5
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeActividade, Me.rodapeActividade, Me.legendarodapeInicio, Me.rodapeInicio, Me.legendarodapeFim, Me.rodapeFim})
        Me.RODAPE.Text = "StatusStrip1"
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.TabIndex = 6
        '
        'legendarodapeActividade
        '
        Me.legendarodapeActividade.Text = "Actividade: "
        Me.legendarodapeActividade.Name = "legendarodapeActividade"
        '
        'rodapeActividade
        '
        Me.rodapeActividade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeActividade.Text = "Vazio"
        Me.rodapeActividade.Name = "rodapeActividade"
        '
        'legendarodapeInicio
        '
        Me.legendarodapeInicio.Text = "Início: "
        Me.legendarodapeInicio.Name = "legendarodapeInicio"
        '
        'rodapeInicio
        '
        Me.rodapeInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeInicio.Text = "Vazio"
        Me.rodapeInicio.Name = "rodapeInicio"
        '
        'legendarodapeFim
        '
        Me.legendarodapeFim.Text = "Fim: "
        Me.legendarodapeFim.Name = "legendarodapeFim"
        '
        'rodapeFim
        '
        Me.rodapeFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeFim.Text = "Vazio"
        Me.rodapeFim.Name = "rodapeFim"
        '
        'F02RelatDeBonificacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "F02RelatDeBonificacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de bonificação"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents labelTaxa As System.Windows.Forms.Label
    Friend WithEvents textoTaxa As System.Windows.Forms.TextBox
    Friend WithEvents botaoMostrar As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeFim As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFim As System.Windows.Forms.ToolStripStatusLabel
End Class
