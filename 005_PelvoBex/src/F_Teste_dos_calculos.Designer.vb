<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Teste_dos_calculos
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
        Me.labelFuncionario = New System.Windows.Forms.Label()
        Me.comboFuncionario = New System.Windows.Forms.ComboBox()
        Me.selectorprocessamento = New System.Windows.Forms.CheckBox()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeAno = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAno = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeMes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeCodigoprocessamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoprocessamento = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.painelTopo.Controls.Add(Me.selectorprocessamento)
        Me.painelTopo.Controls.Add(Me.comboFuncionario)
        Me.painelTopo.Controls.Add(Me.labelFuncionario)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Size = New System.Drawing.Size(900, 44)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.TabIndex = 2
        '
        'labelFuncionario
        '
        Me.labelFuncionario.AutoSize = True
        Me.labelFuncionario.Location = New System.Drawing.Point(12, 15)
        Me.labelFuncionario.Text = "Funcionário:"
        Me.labelFuncionario.Name = "labelFuncionario"
        Me.labelFuncionario.TabIndex = 3
        '
        'comboFuncionario
        '
        Me.comboFuncionario.Location = New System.Drawing.Point(85, 11)
        Me.comboFuncionario.Size = New System.Drawing.Size(260, 21)
        Me.comboFuncionario.Name = "comboFuncionario"
        Me.comboFuncionario.TabIndex = 4
        '
        'selectorprocessamento
        '
        Me.selectorprocessamento.AutoSize = True
        Me.selectorprocessamento.Location = New System.Drawing.Point(360, 13)
        Me.selectorprocessamento.Text = "Como foi processado"
        Me.selectorprocessamento.Name = "selectorprocessamento"
        Me.selectorprocessamento.TabIndex = 5
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoFuncionario, Me.rodapeCodigoFuncionario, Me.legendarodapeAno, Me.rodapeAno, Me.legendarodapeMes, Me.rodapeMes, Me.legendarodapeCodigoprocessamento, Me.rodapeCodigoprocessamento})
        Me.RODAPE.Text = "StatusStrip1"
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.TabIndex = 6
        '
        'legendarodapeCodigoFuncionario
        '
        Me.legendarodapeCodigoFuncionario.Text = "Funcionário: "
        Me.legendarodapeCodigoFuncionario.Name = "legendarodapeCodigoFuncionario"
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        '
        'legendarodapeAno
        '
        Me.legendarodapeAno.Text = "Ano: "
        Me.legendarodapeAno.Name = "legendarodapeAno"
        '
        'rodapeAno
        '
        Me.rodapeAno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeAno.Text = "Vazio"
        Me.rodapeAno.Name = "rodapeAno"
        '
        'legendarodapeMes
        '
        Me.legendarodapeMes.Text = "Mês: "
        Me.legendarodapeMes.Name = "legendarodapeMes"
        '
        'rodapeMes
        '
        Me.rodapeMes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeMes.Text = "Vazio"
        Me.rodapeMes.Name = "rodapeMes"
        '
        'legendarodapeCodigoprocessamento
        '
        Me.legendarodapeCodigoprocessamento.Text = "Processamento: "
        Me.legendarodapeCodigoprocessamento.Name = "legendarodapeCodigoprocessamento"
        '
        'rodapeCodigoprocessamento
        '
        Me.rodapeCodigoprocessamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeCodigoprocessamento.Text = "Vazio"
        Me.rodapeCodigoprocessamento.Name = "rodapeCodigoprocessamento"
        '
        'F_Teste_dos_calculos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "F_Teste_dos_calculos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Demonstração do cálculo salarial"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents labelFuncionario As System.Windows.Forms.Label
    Friend WithEvents comboFuncionario As System.Windows.Forms.ComboBox
    Friend WithEvents selectorprocessamento As System.Windows.Forms.CheckBox
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeAno As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAno As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeMes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeCodigoprocessamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoprocessamento As System.Windows.Forms.ToolStripStatusLabel
End Class
