<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frt17FichaHospede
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
        Me.legendaNaoHaRegisto = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoOcupacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(800, 528)
        Me.ReportViewer1.TabIndex = 0
        '
        'legendaNaoHaRegisto
        '
        Me.legendaNaoHaRegisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaNaoHaRegisto.Font = New System.Drawing.Font("Century Gothic", 20.0!)
        Me.legendaNaoHaRegisto.ForeColor = System.Drawing.Color.Red
        Me.legendaNaoHaRegisto.Name = "legendaNaoHaRegisto"
        Me.legendaNaoHaRegisto.TabIndex = 1
        Me.legendaNaoHaRegisto.Text = "O HÓSPEDE NÃO TEM COMPRAS NESTA OCUPAÇÃO"
        Me.legendaNaoHaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaNaoHaRegisto.Visible = False
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeModelo, Me.ToolStripStatusLabel2, Me.rodapeCodigoOcupacao})
        Me.rodape.Location = New System.Drawing.Point(0, 528)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(800, 22)
        Me.rodape.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "Modelo:"
        '
        'rodapeModelo
        '
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = "CodigoOcupacao:"
        '
        'rodapeCodigoOcupacao
        '
        Me.rodapeCodigoOcupacao.Name = "rodapeCodigoOcupacao"
        Me.rodapeCodigoOcupacao.Text = "Vazio"
        '
        'Frt17FichaHospede
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.legendaNaoHaRegisto)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.rodape)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Name = "Frt17FichaHospede"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Ficha do hóspede"
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents legendaNaoHaRegisto As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoOcupacao As System.Windows.Forms.ToolStripStatusLabel
End Class
