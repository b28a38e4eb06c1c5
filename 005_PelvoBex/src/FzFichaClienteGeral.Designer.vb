<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzFichaClienteGeral
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.legendaInformacao = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipoRelatorio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMundoColorido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.contentorEsquerda = New System.Windows.Forms.Panel()
        Me.rodapeDataInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataFim = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.contentorSala.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.contentorSala)
        Me.Panel1.Controls.Add(Me.contentorEsquerda)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1064, 368)
        Me.Panel1.TabIndex = 0
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.Color.White
        Me.contentorSala.Controls.Add(Me.legendaInformacao)
        Me.contentorSala.Controls.Add(Me.rodape)
        Me.contentorSala.Controls.Add(Me.ReportViewer1)
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(69, 0)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(995, 368)
        Me.contentorSala.TabIndex = 1
        '
        'legendaInformacao
        '
        Me.legendaInformacao.BackColor = System.Drawing.Color.White
        Me.legendaInformacao.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaInformacao.ForeColor = System.Drawing.Color.Red
        Me.legendaInformacao.Location = New System.Drawing.Point(41, 71)
        Me.legendaInformacao.Name = "legendaInformacao"
        Me.legendaInformacao.Size = New System.Drawing.Size(462, 140)
        Me.legendaInformacao.TabIndex = 7
        Me.legendaInformacao.Text = "NÃO EXISTEM DOCUMENTOS PARA MOSTRAR"
        Me.legendaInformacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaInformacao.Visible = False
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeModelo, Me.ToolStripStatusLabel2, Me.rodapeEntidade, Me.ToolStripStatusLabel3, Me.rodapeCodigoEntidade, Me.ToolStripStatusLabel4, Me.rodapeTipoRelatorio, Me.ToolStripStatusLabel6, Me.rodapeMundoColorido, Me.ToolStripStatusLabel5, Me.rodapeDataInicio, Me.ToolStripStatusLabel8, Me.rodapeDataFim})
        Me.rodape.Location = New System.Drawing.Point(0, 346)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(995, 22)
        Me.rodape.TabIndex = 13
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel1.Text = "Modelo: "
        '
        'rodapeModelo
        '
        Me.rodapeModelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeModelo.ForeColor = System.Drawing.Color.Red
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeModelo.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel2.Text = "Entidade: "
        '
        'rodapeEntidade
        '
        Me.rodapeEntidade.Name = "rodapeEntidade"
        Me.rodapeEntidade.Size = New System.Drawing.Size(35, 17)
        Me.rodapeEntidade.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel3.Text = "Id Cliente:"
        '
        'rodapeCodigoEntidade
        '
        Me.rodapeCodigoEntidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoEntidade.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoEntidade.Name = "rodapeCodigoEntidade"
        Me.rodapeCodigoEntidade.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoEntidade.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel4.Text = "Tipo relatório:"
        '
        'rodapeTipoRelatorio
        '
        Me.rodapeTipoRelatorio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipoRelatorio.ForeColor = System.Drawing.Color.Green
        Me.rodapeTipoRelatorio.Name = "rodapeTipoRelatorio"
        Me.rodapeTipoRelatorio.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTipoRelatorio.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLabel6.Text = "Mundo colorido: "
        '
        'rodapeMundoColorido
        '
        Me.rodapeMundoColorido.Name = "rodapeMundoColorido"
        Me.rodapeMundoColorido.Size = New System.Drawing.Size(35, 17)
        Me.rodapeMundoColorido.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel5.Text = "Inicio:"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 46
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioVendasMODELO1.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowBackButton = False
        Me.ReportViewer1.ShowFindControls = False
        Me.ReportViewer1.ShowParameterPrompts = False
        Me.ReportViewer1.ShowProgress = False
        Me.ReportViewer1.ShowPromptAreaButton = False
        Me.ReportViewer1.ShowRefreshButton = False
        Me.ReportViewer1.ShowStopButton = False
        Me.ReportViewer1.Size = New System.Drawing.Size(995, 368)
        Me.ReportViewer1.TabIndex = 0
        Me.ReportViewer1.Visible = False
        '
        'contentorEsquerda
        '
        Me.contentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorEsquerda.Name = "contentorEsquerda"
        Me.contentorEsquerda.Size = New System.Drawing.Size(69, 368)
        Me.contentorEsquerda.TabIndex = 0
        Me.contentorEsquerda.Visible = False
        '
        'rodapeDataInicio
        '
        Me.rodapeDataInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataInicio.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataInicio.Name = "rodapeDataInicio"
        Me.rodapeDataInicio.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDataInicio.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel8.Text = "Fim:"
        '
        'rodapeDataFim
        '
        Me.rodapeDataFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataFim.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataFim.Name = "rodapeDataFim"
        Me.rodapeDataFim.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDataFim.Text = "Vazio"
        '
        'FzFichaClienteGeral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FzFichaGeral"
        Me.Size = New System.Drawing.Size(1064, 368)
        Me.Panel1.ResumeLayout(False)
        Me.contentorSala.ResumeLayout(False)
        Me.contentorSala.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
    Friend WithEvents contentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents legendaInformacao As System.Windows.Forms.Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeTipoRelatorio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMundoColorido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataFim As System.Windows.Forms.ToolStripStatusLabel
End Class
