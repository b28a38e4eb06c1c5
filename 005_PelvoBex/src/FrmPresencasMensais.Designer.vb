<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPresencasMensais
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
        Me.labelAno = New System.Windows.Forms.Label()
        Me.comboAno = New System.Windows.Forms.ComboBox()
        Me.labelMes = New System.Windows.Forms.Label()
        Me.comboMes = New System.Windows.Forms.ComboBox()
        Me.labelFuncionario = New System.Windows.Forms.Label()
        Me.ComboFuncionario = New System.Windows.Forms.ComboBox()
        Me.labelModelos = New System.Windows.Forms.Label()
        Me.comboModelos = New System.Windows.Forms.ComboBox()
        Me.botaoMostrar = New System.Windows.Forms.Button()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeCodigoFuncionarioActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionarioActual = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.painelTopo.Controls.Add(Me.botaoMostrar)
        Me.painelTopo.Controls.Add(Me.comboModelos)
        Me.painelTopo.Controls.Add(Me.labelModelos)
        Me.painelTopo.Controls.Add(Me.ComboFuncionario)
        Me.painelTopo.Controls.Add(Me.labelFuncionario)
        Me.painelTopo.Controls.Add(Me.comboMes)
        Me.painelTopo.Controls.Add(Me.labelMes)
        Me.painelTopo.Controls.Add(Me.comboAno)
        Me.painelTopo.Controls.Add(Me.labelAno)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Size = New System.Drawing.Size(900, 44)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.TabIndex = 2
        '
        'labelAno
        '
        Me.labelAno.AutoSize = True
        Me.labelAno.Location = New System.Drawing.Point(12, 15)
        Me.labelAno.Text = "Ano:"
        Me.labelAno.Name = "labelAno"
        Me.labelAno.TabIndex = 3
        '
        'comboAno
        '
        Me.comboAno.Location = New System.Drawing.Point(45, 11)
        Me.comboAno.Size = New System.Drawing.Size(70, 21)
        Me.comboAno.Name = "comboAno"
        Me.comboAno.TabIndex = 4
        '
        'labelMes
        '
        Me.labelMes.AutoSize = True
        Me.labelMes.Location = New System.Drawing.Point(125, 15)
        Me.labelMes.Text = "Mês:"
        Me.labelMes.Name = "labelMes"
        Me.labelMes.TabIndex = 5
        '
        'comboMes
        '
        Me.comboMes.Location = New System.Drawing.Point(160, 11)
        Me.comboMes.Size = New System.Drawing.Size(100, 21)
        Me.comboMes.Name = "comboMes"
        Me.comboMes.TabIndex = 6
        '
        'labelFuncionario
        '
        Me.labelFuncionario.AutoSize = True
        Me.labelFuncionario.Location = New System.Drawing.Point(270, 15)
        Me.labelFuncionario.Text = "Funcionário:"
        Me.labelFuncionario.Name = "labelFuncionario"
        Me.labelFuncionario.TabIndex = 7
        '
        'ComboFuncionario
        '
        Me.ComboFuncionario.Location = New System.Drawing.Point(340, 11)
        Me.ComboFuncionario.Size = New System.Drawing.Size(220, 21)
        Me.ComboFuncionario.Name = "ComboFuncionario"
        Me.ComboFuncionario.TabIndex = 8
        '
        'labelModelos
        '
        Me.labelModelos.AutoSize = True
        Me.labelModelos.Location = New System.Drawing.Point(570, 15)
        Me.labelModelos.Text = "Modelo:"
        Me.labelModelos.Name = "labelModelos"
        Me.labelModelos.TabIndex = 9
        '
        'comboModelos
        '
        Me.comboModelos.Items.AddRange(New Object() {"01", "02"})
        Me.comboModelos.Location = New System.Drawing.Point(620, 11)
        Me.comboModelos.Size = New System.Drawing.Size(60, 21)
        Me.comboModelos.Name = "comboModelos"
        Me.comboModelos.TabIndex = 10
        '
        'botaoMostrar
        '
        Me.botaoMostrar.Location = New System.Drawing.Point(700, 9)
        Me.botaoMostrar.Size = New System.Drawing.Size(110, 26)
        Me.botaoMostrar.Text = "Mostrar"
        Me.botaoMostrar.UseVisualStyleBackColor = True
        Me.botaoMostrar.Name = "botaoMostrar"
        Me.botaoMostrar.TabIndex = 11
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeDocumento, Me.rodapeDocumento, Me.legendarodapeCodigoFuncionarioActual, Me.rodapeCodigoFuncionarioActual, Me.legendarodapeCodigoProcessamento, Me.rodapeCodigoProcessamento})
        Me.RODAPE.Text = "StatusStrip1"
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.TabIndex = 12
        '
        'legendarodapeDocumento
        '
        Me.legendarodapeDocumento.Text = "Documento: "
        Me.legendarodapeDocumento.Name = "legendarodapeDocumento"
        '
        'rodapeDocumento
        '
        Me.rodapeDocumento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeDocumento.Text = "Vazio"
        Me.rodapeDocumento.Name = "rodapeDocumento"
        '
        'legendarodapeCodigoFuncionarioActual
        '
        Me.legendarodapeCodigoFuncionarioActual.Text = "Funcionário: "
        Me.legendarodapeCodigoFuncionarioActual.Name = "legendarodapeCodigoFuncionarioActual"
        '
        'rodapeCodigoFuncionarioActual
        '
        Me.rodapeCodigoFuncionarioActual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeCodigoFuncionarioActual.Text = "Vazio"
        Me.rodapeCodigoFuncionarioActual.Name = "rodapeCodigoFuncionarioActual"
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
        'FrmPresencasMensais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrmPresencasMensais"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resumo mensal"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents labelAno As System.Windows.Forms.Label
    Friend WithEvents comboAno As System.Windows.Forms.ComboBox
    Friend WithEvents labelMes As System.Windows.Forms.Label
    Friend WithEvents comboMes As System.Windows.Forms.ComboBox
    Friend WithEvents labelFuncionario As System.Windows.Forms.Label
    Friend WithEvents ComboFuncionario As System.Windows.Forms.ComboBox
    Friend WithEvents labelModelos As System.Windows.Forms.Label
    Friend WithEvents comboModelos As System.Windows.Forms.ComboBox
    Friend WithEvents botaoMostrar As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeCodigoFuncionarioActual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionarioActual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeCodigoProcessamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProcessamento As System.Windows.Forms.ToolStripStatusLabel
End Class
