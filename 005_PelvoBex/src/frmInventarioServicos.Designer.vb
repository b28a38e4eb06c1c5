<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInventarioServicos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInventarioServicos))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.legendaInformacao = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoImprimir = New System.Windows.Forms.Button()
        Me.botaoCancelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoVisualizar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.radioModelo2 = New System.Windows.Forms.RadioButton()
        Me.radioModelo1 = New System.Windows.Forms.RadioButton()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 62
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioVendasMODELO1.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(655, 354)
        Me.ReportViewer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(791, 354)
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
        Me.Panel3.Size = New System.Drawing.Size(791, 354)
        Me.Panel3.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.legendaInformacao)
        Me.Panel4.Controls.Add(Me.ReportViewer1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(136, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(655, 354)
        Me.Panel4.TabIndex = 2
        '
        'legendaInformacao
        '
        Me.legendaInformacao.BackColor = System.Drawing.Color.White
        Me.legendaInformacao.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaInformacao.ForeColor = System.Drawing.Color.Red
        Me.legendaInformacao.Location = New System.Drawing.Point(36, 130)
        Me.legendaInformacao.Name = "legendaInformacao"
        Me.legendaInformacao.Size = New System.Drawing.Size(582, 94)
        Me.legendaInformacao.TabIndex = 6
        Me.legendaInformacao.Text = "NÃO EXISTEM DOCUMENTOS PARA MOSTRAR"
        Me.legendaInformacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaInformacao.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.botaoImprimir)
        Me.Panel2.Controls.Add(Me.botaoCancelar)
        Me.Panel2.Controls.Add(Me.botaoVisualizar)
        Me.Panel2.Controls.Add(Me.radioModelo2)
        Me.Panel2.Controls.Add(Me.radioModelo1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(136, 354)
        Me.Panel2.TabIndex = 1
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
        Me.botaoImprimir.Location = New System.Drawing.Point(2, 94)
        Me.botaoImprimir.Name = "botaoImprimir"
        Me.botaoImprimir.Size = New System.Drawing.Size(124, 34)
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
        Me.botaoCancelar.Location = New System.Drawing.Point(4, 4)
        Me.botaoCancelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(122, 41)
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
        Me.botaoVisualizar.Location = New System.Drawing.Point(2, 48)
        Me.botaoVisualizar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoVisualizar.Name = "botaoVisualizar"
        Me.botaoVisualizar.Size = New System.Drawing.Size(124, 41)
        Me.botaoVisualizar.TabIndex = 182
        Me.botaoVisualizar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radioModelo2
        '
        Me.radioModelo2.AutoSize = True
        Me.radioModelo2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioModelo2.Location = New System.Drawing.Point(9, 157)
        Me.radioModelo2.Name = "radioModelo2"
        Me.radioModelo2.Size = New System.Drawing.Size(99, 25)
        Me.radioModelo2.TabIndex = 1
        Me.radioModelo2.Text = "EXTERNO"
        Me.radioModelo2.UseVisualStyleBackColor = True
        '
        'radioModelo1
        '
        Me.radioModelo1.AutoSize = True
        Me.radioModelo1.Checked = True
        Me.radioModelo1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioModelo1.Location = New System.Drawing.Point(11, 200)
        Me.radioModelo1.Name = "radioModelo1"
        Me.radioModelo1.Size = New System.Drawing.Size(98, 25)
        Me.radioModelo1.TabIndex = 0
        Me.radioModelo1.TabStop = True
        Me.radioModelo1.Text = "INTERNO"
        Me.radioModelo1.UseVisualStyleBackColor = True
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeModelo})
        Me.rodape.Location = New System.Drawing.Point(0, 332)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(791, 22)
        Me.rodape.TabIndex = 2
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
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Size = New System.Drawing.Size(14, 17)
        Me.rodapeModelo.Text = "1"
        '
        'frmInventarioServicos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 354)
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInventarioServicos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Tabela de preços dos servóços"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents radioModelo2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioModelo1 As System.Windows.Forms.RadioButton
    Friend WithEvents botaoImprimir As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoVisualizar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaInformacao As System.Windows.Forms.Label
End Class
