<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNossaFolhaSalarial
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
        Me.labelModelo = New System.Windows.Forms.Label()
        Me.comboModelo = New System.Windows.Forms.ComboBox()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoProcessamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProcessamento = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.painelTopo.Controls.Add(Me.comboModelo)
        Me.painelTopo.Controls.Add(Me.labelModelo)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Size = New System.Drawing.Size(900, 44)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.TabIndex = 2
        '
        'labelModelo
        '
        Me.labelModelo.AutoSize = True
        Me.labelModelo.Location = New System.Drawing.Point(12, 15)
        Me.labelModelo.Text = "Modelo:"
        Me.labelModelo.Name = "labelModelo"
        Me.labelModelo.TabIndex = 3
        '
        'comboModelo
        '
        Me.comboModelo.Items.AddRange(New Object() {"Folha1", "Folha2", "Folha3", "Folha4", "Folha5"})
        Me.comboModelo.Location = New System.Drawing.Point(70, 11)
        Me.comboModelo.Size = New System.Drawing.Size(120, 21)
        Me.comboModelo.Name = "comboModelo"
        Me.comboModelo.TabIndex = 4
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoProcessamento, Me.rodapeCodigoProcessamento})
        Me.RODAPE.Text = "StatusStrip1"
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.TabIndex = 5
        '
        'legendarodapeCodigoProcessamento
        '
        Me.legendarodapeCodigoProcessamento.Text = "Processamento: "
        Me.legendarodapeCodigoProcessamento.Name = "legendarodapeCodigoProcessamento"
        '
        'rodapeCodigoProcessamento
        '
        Me.rodapeCodigoProcessamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeCodigoProcessamento.Text = "Vazio"
        Me.rodapeCodigoProcessamento.Name = "rodapeCodigoProcessamento"
        '
        'FrmNossaFolhaSalarial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrmNossaFolhaSalarial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Folha salarial"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents labelModelo As System.Windows.Forms.Label
    Friend WithEvents comboModelo As System.Windows.Forms.ComboBox
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoProcessamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProcessamento As System.Windows.Forms.ToolStripStatusLabel
End Class
