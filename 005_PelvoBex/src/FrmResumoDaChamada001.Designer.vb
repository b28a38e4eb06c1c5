<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmResumoDaChamada001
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
        Me.labelInicio = New System.Windows.Forms.Label()
        Me.textoInicio = New System.Windows.Forms.DateTimePicker()
        Me.labelFim = New System.Windows.Forms.Label()
        Me.textoFim = New System.Windows.Forms.DateTimePicker()
        Me.botaoMostrar = New System.Windows.Forms.Button()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeDataInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeDataFim = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataFim = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.painelTopo.Controls.Add(Me.textoFim)
        Me.painelTopo.Controls.Add(Me.labelFim)
        Me.painelTopo.Controls.Add(Me.textoInicio)
        Me.painelTopo.Controls.Add(Me.labelInicio)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Size = New System.Drawing.Size(900, 44)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.TabIndex = 2
        '
        'labelInicio
        '
        Me.labelInicio.AutoSize = True
        Me.labelInicio.Location = New System.Drawing.Point(12, 15)
        Me.labelInicio.Text = "De:"
        Me.labelInicio.Name = "labelInicio"
        Me.labelInicio.TabIndex = 3
        '
        'textoInicio
        '
        Me.textoInicio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.textoInicio.Location = New System.Drawing.Point(40, 11)
        Me.textoInicio.Size = New System.Drawing.Size(110, 20)
        Me.textoInicio.Name = "textoInicio"
        Me.textoInicio.TabIndex = 4
        '
        'labelFim
        '
        Me.labelFim.AutoSize = True
        Me.labelFim.Location = New System.Drawing.Point(160, 15)
        Me.labelFim.Text = "Até:"
        Me.labelFim.Name = "labelFim"
        Me.labelFim.TabIndex = 5
        '
        'textoFim
        '
        Me.textoFim.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.textoFim.Location = New System.Drawing.Point(195, 11)
        Me.textoFim.Size = New System.Drawing.Size(110, 20)
        Me.textoFim.Name = "textoFim"
        Me.textoFim.TabIndex = 6
        '
        'botaoMostrar
        '
        Me.botaoMostrar.Location = New System.Drawing.Point(320, 9)
        Me.botaoMostrar.Size = New System.Drawing.Size(110, 26)
        Me.botaoMostrar.Text = "Mostrar"
        Me.botaoMostrar.UseVisualStyleBackColor = True
        Me.botaoMostrar.Name = "botaoMostrar"
        Me.botaoMostrar.TabIndex = 7
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeDataInicio, Me.rodapeDataInicio, Me.legendarodapeDataFim, Me.rodapeDataFim})
        Me.RODAPE.Text = "StatusStrip1"
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.TabIndex = 8
        '
        'legendarodapeDataInicio
        '
        Me.legendarodapeDataInicio.Text = "Início: "
        Me.legendarodapeDataInicio.Name = "legendarodapeDataInicio"
        '
        'rodapeDataInicio
        '
        Me.rodapeDataInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeDataInicio.Text = "Vazio"
        Me.rodapeDataInicio.Name = "rodapeDataInicio"
        '
        'legendarodapeDataFim
        '
        Me.legendarodapeDataFim.Text = "Fim: "
        Me.legendarodapeDataFim.Name = "legendarodapeDataFim"
        '
        'rodapeDataFim
        '
        Me.rodapeDataFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeDataFim.Text = "Vazio"
        Me.rodapeDataFim.Name = "rodapeDataFim"
        '
        'FrmResumoDaChamada001
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrmResumoDaChamada001"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controlo de carga horária"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents labelInicio As System.Windows.Forms.Label
    Friend WithEvents textoInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents labelFim As System.Windows.Forms.Label
    Friend WithEvents textoFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents botaoMostrar As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeDataInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeDataFim As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataFim As System.Windows.Forms.ToolStripStatusLabel
End Class
