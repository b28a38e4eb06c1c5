<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm02ListaDeProdutos22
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm02ListaDeProdutos22))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeHabilitarAvancado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.selectorMargemLucro = New System.Windows.Forms.RadioButton()
        Me.selectorMaisDetalhes = New System.Windows.Forms.RadioButton()
        Me.selectorModeloExterno = New System.Windows.Forms.RadioButton()
        Me.selectorModeloInterno = New System.Windows.Forms.RadioButton()
        Me.botaoImprimir = New System.Windows.Forms.Button()
        Me.botaoCancelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.legendaInformacao = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1223, 593)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.legendaInformacao)
        Me.Panel2.Controls.Add(Me.rodape)
        Me.Panel2.Controls.Add(Me.ReportViewer1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(185, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1038, 593)
        Me.Panel2.TabIndex = 4
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeModelo, Me.ToolStripStatusLabel2, Me.rodapeHabilitarAvancado})
        Me.rodape.Location = New System.Drawing.Point(0, 571)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(1038, 22)
        Me.rodape.TabIndex = 1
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
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(115, 17)
        Me.ToolStripStatusLabel2.Text = "Funções avançadas: "
        '
        'rodapeHabilitarAvancado
        '
        Me.rodapeHabilitarAvancado.Name = "rodapeHabilitarAvancado"
        Me.rodapeHabilitarAvancado.Size = New System.Drawing.Size(33, 17)
        Me.rodapeHabilitarAvancado.Text = "False"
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
        Me.ReportViewer1.Size = New System.Drawing.Size(1038, 593)
        Me.ReportViewer1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.selectorMargemLucro)
        Me.Panel3.Controls.Add(Me.selectorMaisDetalhes)
        Me.Panel3.Controls.Add(Me.selectorModeloExterno)
        Me.Panel3.Controls.Add(Me.selectorModeloInterno)
        Me.Panel3.Controls.Add(Me.botaoImprimir)
        Me.Panel3.Controls.Add(Me.botaoCancelar)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(185, 593)
        Me.Panel3.TabIndex = 3
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Ascendente", "Descendente"})
        Me.ComboBox2.Location = New System.Drawing.Point(8, 321)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(148, 25)
        Me.ComboBox2.TabIndex = 189
        Me.ComboBox2.Text = "Ascendente"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 243)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 17)
        Me.Label1.TabIndex = 187
        Me.Label1.Text = "Critério:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Preço", "Nome do Produto"})
        Me.ComboBox1.Location = New System.Drawing.Point(6, 263)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 25)
        Me.ComboBox1.TabIndex = 186
        Me.ComboBox1.Text = "Nome do produto"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 301)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 17)
        Me.Label2.TabIndex = 188
        Me.Label2.Text = "Ordem:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'selectorMargemLucro
        '
        Me.selectorMargemLucro.AutoSize = True
        Me.selectorMargemLucro.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMargemLucro.Location = New System.Drawing.Point(12, 199)
        Me.selectorMargemLucro.Name = "selectorMargemLucro"
        Me.selectorMargemLucro.Size = New System.Drawing.Size(117, 21)
        Me.selectorMargemLucro.TabIndex = 185
        Me.selectorMargemLucro.Text = "Controlo do ML"
        Me.selectorMargemLucro.UseVisualStyleBackColor = True
        '
        'selectorMaisDetalhes
        '
        Me.selectorMaisDetalhes.AutoSize = True
        Me.selectorMaisDetalhes.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMaisDetalhes.Location = New System.Drawing.Point(12, 168)
        Me.selectorMaisDetalhes.Name = "selectorMaisDetalhes"
        Me.selectorMaisDetalhes.Size = New System.Drawing.Size(158, 21)
        Me.selectorMaisDetalhes.TabIndex = 184
        Me.selectorMaisDetalhes.Text = "INTERNO (DETALHADO)"
        Me.selectorMaisDetalhes.UseVisualStyleBackColor = True
        '
        'selectorModeloExterno
        '
        Me.selectorModeloExterno.AutoSize = True
        Me.selectorModeloExterno.Checked = True
        Me.selectorModeloExterno.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorModeloExterno.Location = New System.Drawing.Point(12, 108)
        Me.selectorModeloExterno.Name = "selectorModeloExterno"
        Me.selectorModeloExterno.Size = New System.Drawing.Size(133, 21)
        Me.selectorModeloExterno.TabIndex = 183
        Me.selectorModeloExterno.TabStop = True
        Me.selectorModeloExterno.Text = "VISÃO DO CLIENTE"
        Me.selectorModeloExterno.UseVisualStyleBackColor = True
        '
        'selectorModeloInterno
        '
        Me.selectorModeloInterno.AutoSize = True
        Me.selectorModeloInterno.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorModeloInterno.Location = New System.Drawing.Point(12, 139)
        Me.selectorModeloInterno.Name = "selectorModeloInterno"
        Me.selectorModeloInterno.Size = New System.Drawing.Size(148, 21)
        Me.selectorModeloInterno.TabIndex = 182
        Me.selectorModeloInterno.Text = "INTERNO (RESUMIDO)"
        Me.selectorModeloInterno.UseVisualStyleBackColor = True
        '
        'botaoImprimir
        '
        Me.botaoImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoImprimir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoImprimir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoImprimir.Image = CType(resources.GetObject("botaoImprimir.Image"), System.Drawing.Image)
        Me.botaoImprimir.Location = New System.Drawing.Point(12, 52)
        Me.botaoImprimir.Name = "botaoImprimir"
        Me.botaoImprimir.Size = New System.Drawing.Size(122, 39)
        Me.botaoImprimir.TabIndex = 181
        Me.botaoImprimir.Text = "Imprimir"
        Me.botaoImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoImprimir.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.ActiveBorderThickness = 1
        Me.botaoCancelar.ActiveCornerRadius = 20
        Me.botaoCancelar.ActiveFillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botaoCancelar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCancelar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoCancelar.BackColor = System.Drawing.Color.White
        Me.botaoCancelar.BackgroundImage = CType(resources.GetObject("botaoCancelar.BackgroundImage"), System.Drawing.Image)
        Me.botaoCancelar.ButtonText = "Fechar"
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCancelar.IdleBorderThickness = 1
        Me.botaoCancelar.IdleCornerRadius = 20
        Me.botaoCancelar.IdleFillColor = System.Drawing.Color.White
        Me.botaoCancelar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoCancelar.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botaoCancelar.Location = New System.Drawing.Point(8, 4)
        Me.botaoCancelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(122, 41)
        Me.botaoCancelar.TabIndex = 178
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaInformacao
        '
        Me.legendaInformacao.BackColor = System.Drawing.Color.White
        Me.legendaInformacao.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaInformacao.ForeColor = System.Drawing.Color.Red
        Me.legendaInformacao.Location = New System.Drawing.Point(50, 168)
        Me.legendaInformacao.Name = "legendaInformacao"
        Me.legendaInformacao.Size = New System.Drawing.Size(582, 94)
        Me.legendaInformacao.TabIndex = 6
        Me.legendaInformacao.Text = "NÃO EXISTEM DOCUMENTOS PARA MOSTRAR"
        Me.legendaInformacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaInformacao.Visible = False
        '
        'Frm02ListaDeProdutos22
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1223, 593)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Frm02ListaDeProdutos22"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Tabela de preços"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents botaoImprimir As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents selectorMargemLucro As System.Windows.Forms.RadioButton
    Friend WithEvents selectorMaisDetalhes As System.Windows.Forms.RadioButton
    Friend WithEvents selectorModeloExterno As System.Windows.Forms.RadioButton
    Friend WithEvents selectorModeloInterno As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHabilitarAvancado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaInformacao As System.Windows.Forms.Label

End Class
