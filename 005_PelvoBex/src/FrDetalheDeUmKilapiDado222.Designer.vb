<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrDetalheDeUmKilapiDado222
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
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoKilapi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(723, 300)
        Me.ReportViewer1.TabIndex = 0
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoKilapi})
        Me.rodape.Location = New System.Drawing.Point(0, 277)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(723, 23)
        Me.rodape.TabIndex = 1
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(69, 18)
        Me.ToolStripStatusLabel1.Text = "Id do Kilapi:"
        '
        'rodapeCodigoKilapi
        '
        Me.rodapeCodigoKilapi.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoKilapi.Name = "rodapeCodigoKilapi"
        Me.rodapeCodigoKilapi.Size = New System.Drawing.Size(38, 18)
        Me.rodapeCodigoKilapi.Text = "Vazio"
        '
        'FrDetalheDeUmKilapiDado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 300)
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "FrDetalheDeUmKilapiDado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Detalhe de uma dívida (concedida)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoKilapi As System.Windows.Forms.ToolStripStatusLabel
End Class
