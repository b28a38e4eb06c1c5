<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrtVendaAdminVertical
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrtVendaAdminVertical))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFim = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelInformacao = New System.Windows.Forms.Panel()
        Me.legendaConselho = New System.Windows.Forms.Label()
        Me.legendaDadosEmissao = New System.Windows.Forms.Label()
        Me.legendaNomefuncionario = New System.Windows.Forms.Label()
        Me.legendaData = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoImprimir = New System.Windows.Forms.Button()
        Me.botaoCancelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoVisualizar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.painelInformacao.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 19
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioVendasMODELO1.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(711, 410)
        Me.ReportViewer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(860, 410)
        Me.Panel1.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(860, 410)
        Me.Panel3.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rodape)
        Me.Panel4.Controls.Add(Me.painelInformacao)
        Me.Panel4.Controls.Add(Me.ReportViewer1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(149, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(711, 410)
        Me.Panel4.TabIndex = 3
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeTipo, Me.ToolStripStatusLabel2, Me.rodapeInicio, Me.ToolStripStatusLabel4, Me.rodapeFim, Me.ToolStripStatusLabel3, Me.rodapeUsername, Me.ToolStripStatusLabel5, Me.rodapeActividade})
        Me.rodape.Location = New System.Drawing.Point(0, 388)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(711, 22)
        Me.rodape.TabIndex = 4
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel1.Text = "Tipo: "
        '
        'rodapeTipo
        '
        Me.rodapeTipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipo.Name = "rodapeTipo"
        Me.rodapeTipo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTipo.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel2.Text = "  Início: "
        '
        'rodapeInicio
        '
        Me.rodapeInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeInicio.Name = "rodapeInicio"
        Me.rodapeInicio.Size = New System.Drawing.Size(36, 17)
        Me.rodapeInicio.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel4.Text = "   Fim: "
        '
        'rodapeFim
        '
        Me.rodapeFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFim.Name = "rodapeFim"
        Me.rodapeFim.Size = New System.Drawing.Size(36, 17)
        Me.rodapeFim.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel3.Text = "   Username: "
        '
        'rodapeUsername
        '
        Me.rodapeUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername.Name = "rodapeUsername"
        Me.rodapeUsername.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel5.Text = "Actividade: "
        '
        'rodapeActividade
        '
        Me.rodapeActividade.Name = "rodapeActividade"
        Me.rodapeActividade.Size = New System.Drawing.Size(35, 17)
        Me.rodapeActividade.Text = "Vazio"
        '
        'painelInformacao
        '
        Me.painelInformacao.BackColor = System.Drawing.Color.White
        Me.painelInformacao.Controls.Add(Me.legendaConselho)
        Me.painelInformacao.Controls.Add(Me.legendaDadosEmissao)
        Me.painelInformacao.Controls.Add(Me.legendaNomefuncionario)
        Me.painelInformacao.Controls.Add(Me.legendaData)
        Me.painelInformacao.Location = New System.Drawing.Point(101, 28)
        Me.painelInformacao.Name = "painelInformacao"
        Me.painelInformacao.Size = New System.Drawing.Size(555, 344)
        Me.painelInformacao.TabIndex = 3
        Me.painelInformacao.Visible = False
        '
        'legendaConselho
        '
        Me.legendaConselho.BackColor = System.Drawing.Color.LightGray
        Me.legendaConselho.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaConselho.Font = New System.Drawing.Font("Century Gothic", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaConselho.Location = New System.Drawing.Point(0, 210)
        Me.legendaConselho.Name = "legendaConselho"
        Me.legendaConselho.Size = New System.Drawing.Size(555, 109)
        Me.legendaConselho.TabIndex = 3
        Me.legendaConselho.Text = "Seleccione outra data"
        Me.legendaConselho.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaDadosEmissao
        '
        Me.legendaDadosEmissao.BackColor = System.Drawing.Color.LightGray
        Me.legendaDadosEmissao.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaDadosEmissao.Font = New System.Drawing.Font("Century Gothic", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDadosEmissao.Location = New System.Drawing.Point(0, 140)
        Me.legendaDadosEmissao.Name = "legendaDadosEmissao"
        Me.legendaDadosEmissao.Size = New System.Drawing.Size(555, 70)
        Me.legendaDadosEmissao.TabIndex = 2
        Me.legendaDadosEmissao.Text = "Não Emitiu documentos"
        Me.legendaDadosEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaNomefuncionario
        '
        Me.legendaNomefuncionario.BackColor = System.Drawing.Color.LightGray
        Me.legendaNomefuncionario.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaNomefuncionario.Font = New System.Drawing.Font("Century Gothic", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomefuncionario.Location = New System.Drawing.Point(0, 70)
        Me.legendaNomefuncionario.Name = "legendaNomefuncionario"
        Me.legendaNomefuncionario.Size = New System.Drawing.Size(555, 70)
        Me.legendaNomefuncionario.TabIndex = 1
        Me.legendaNomefuncionario.Text = "O Senhor Fulano"
        Me.legendaNomefuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaData
        '
        Me.legendaData.BackColor = System.Drawing.Color.LightGray
        Me.legendaData.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaData.Font = New System.Drawing.Font("Century Gothic", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaData.Location = New System.Drawing.Point(0, 0)
        Me.legendaData.Name = "legendaData"
        Me.legendaData.Size = New System.Drawing.Size(555, 70)
        Me.legendaData.TabIndex = 0
        Me.legendaData.Text = "de 11-10.2022 à 14-12-2023"
        Me.legendaData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.botaoImprimir)
        Me.Panel2.Controls.Add(Me.botaoCancelar)
        Me.Panel2.Controls.Add(Me.botaoVisualizar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(149, 410)
        Me.Panel2.TabIndex = 2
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
        Me.botaoImprimir.Location = New System.Drawing.Point(6, 107)
        Me.botaoImprimir.Name = "botaoImprimir"
        Me.botaoImprimir.Size = New System.Drawing.Size(131, 39)
        Me.botaoImprimir.TabIndex = 184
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
        Me.botaoCancelar.Location = New System.Drawing.Point(6, 10)
        Me.botaoCancelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(131, 41)
        Me.botaoCancelar.TabIndex = 183
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoVisualizar
        '
        Me.botaoVisualizar.ActiveBorderThickness = 1
        Me.botaoVisualizar.ActiveCornerRadius = 20
        Me.botaoVisualizar.ActiveFillColor = System.Drawing.Color.Green
        Me.botaoVisualizar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoVisualizar.ActiveLineColor = System.Drawing.Color.Green
        Me.botaoVisualizar.BackColor = System.Drawing.Color.White
        Me.botaoVisualizar.BackgroundImage = CType(resources.GetObject("botaoVisualizar.BackgroundImage"), System.Drawing.Image)
        Me.botaoVisualizar.ButtonText = "Recarregar"
        Me.botaoVisualizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVisualizar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVisualizar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoVisualizar.IdleBorderThickness = 1
        Me.botaoVisualizar.IdleCornerRadius = 20
        Me.botaoVisualizar.IdleFillColor = System.Drawing.Color.White
        Me.botaoVisualizar.IdleForecolor = System.Drawing.Color.Green
        Me.botaoVisualizar.IdleLineColor = System.Drawing.Color.Green
        Me.botaoVisualizar.Location = New System.Drawing.Point(6, 59)
        Me.botaoVisualizar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoVisualizar.Name = "botaoVisualizar"
        Me.botaoVisualizar.Size = New System.Drawing.Size(133, 41)
        Me.botaoVisualizar.TabIndex = 182
        Me.botaoVisualizar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrtVendaAdminVertical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 410)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrtVendaAdminVertical"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ango Gestão/Relatório Sintético do Administrador"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.painelInformacao.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTipo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFim As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents painelInformacao As System.Windows.Forms.Panel
    Friend WithEvents legendaConselho As System.Windows.Forms.Label
    Friend WithEvents legendaDadosEmissao As System.Windows.Forms.Label
    Friend WithEvents legendaNomefuncionario As System.Windows.Forms.Label
    Friend WithEvents legendaData As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoImprimir As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoVisualizar As Bunifu.Framework.UI.BunifuThinButton2
End Class
