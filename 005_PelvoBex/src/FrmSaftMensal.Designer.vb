<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaftMensal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSaftMensal))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.botaoSair = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoCriar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.comboMes = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.COMBOAnoFiscal = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BarraDeProgessoGrande = New Bunifu.Framework.UI.BunifuProgressBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUltimaData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCodigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataFim = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaValidacao = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTudoEmDia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(558, 457)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.botaoSair)
        Me.Panel4.Controls.Add(Me.botaoCriar)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(558, 404)
        Me.Panel4.TabIndex = 2
        '
        'botaoSair
        '
        Me.botaoSair.ActiveBorderThickness = 1
        Me.botaoSair.ActiveCornerRadius = 20
        Me.botaoSair.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoSair.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSair.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoSair.BackColor = System.Drawing.Color.White
        Me.botaoSair.BackgroundImage = CType(resources.GetObject("botaoSair.BackgroundImage"), System.Drawing.Image)
        Me.botaoSair.ButtonText = "Cancelar"
        Me.botaoSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSair.IdleBorderThickness = 1
        Me.botaoSair.IdleCornerRadius = 20
        Me.botaoSair.IdleFillColor = System.Drawing.Color.White
        Me.botaoSair.IdleForecolor = System.Drawing.Color.Red
        Me.botaoSair.IdleLineColor = System.Drawing.Color.Red
        Me.botaoSair.Location = New System.Drawing.Point(48, 297)
        Me.botaoSair.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(197, 67)
        Me.botaoSair.TabIndex = 60
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoCriar
        '
        Me.botaoCriar.ActiveBorderThickness = 1
        Me.botaoCriar.ActiveCornerRadius = 20
        Me.botaoCriar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoCriar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCriar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoCriar.BackColor = System.Drawing.Color.White
        Me.botaoCriar.BackgroundImage = CType(resources.GetObject("botaoCriar.BackgroundImage"), System.Drawing.Image)
        Me.botaoCriar.ButtonText = "Entrar"
        Me.botaoCriar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCriar.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCriar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCriar.IdleBorderThickness = 1
        Me.botaoCriar.IdleCornerRadius = 20
        Me.botaoCriar.IdleFillColor = System.Drawing.Color.White
        Me.botaoCriar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoCriar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoCriar.Location = New System.Drawing.Point(253, 297)
        Me.botaoCriar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.botaoCriar.Name = "botaoCriar"
        Me.botaoCriar.Size = New System.Drawing.Size(232, 67)
        Me.botaoCriar.TabIndex = 59
        Me.botaoCriar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.comboMes)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.COMBOAnoFiscal)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(48, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(437, 253)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DADOS DO FICHEIRO SAFT-AO"
        '
        'comboMes
        '
        Me.comboMes.BackColor = System.Drawing.SystemColors.Info
        Me.comboMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboMes.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMes.FormattingEnabled = True
        Me.comboMes.Location = New System.Drawing.Point(39, 172)
        Me.comboMes.Name = "comboMes"
        Me.comboMes.Size = New System.Drawing.Size(356, 47)
        Me.comboMes.TabIndex = 61
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(39, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(355, 37)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "PERÍODO CONTABILÍSTICO:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMBOAnoFiscal
        '
        Me.COMBOAnoFiscal.BackColor = System.Drawing.SystemColors.Info
        Me.COMBOAnoFiscal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COMBOAnoFiscal.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMBOAnoFiscal.FormattingEnabled = True
        Me.COMBOAnoFiscal.Location = New System.Drawing.Point(39, 80)
        Me.COMBOAnoFiscal.Name = "COMBOAnoFiscal"
        Me.COMBOAnoFiscal.Size = New System.Drawing.Size(357, 47)
        Me.COMBOAnoFiscal.TabIndex = 49
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(39, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(356, 38)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "ANO FISCAL:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.legendaValidacao)
        Me.Panel3.Controls.Add(Me.BarraDeProgessoGrande)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 420)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(558, 37)
        Me.Panel3.TabIndex = 1
        '
        'BarraDeProgessoGrande
        '
        Me.BarraDeProgessoGrande.BackColor = System.Drawing.Color.White
        Me.BarraDeProgessoGrande.BorderRadius = 5
        Me.BarraDeProgessoGrande.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BarraDeProgessoGrande.Location = New System.Drawing.Point(0, 0)
        Me.BarraDeProgessoGrande.Margin = New System.Windows.Forms.Padding(4)
        Me.BarraDeProgessoGrande.MaximumValue = 100
        Me.BarraDeProgessoGrande.Name = "BarraDeProgessoGrande"
        Me.BarraDeProgessoGrande.ProgressColor = System.Drawing.Color.Teal
        Me.BarraDeProgessoGrande.Size = New System.Drawing.Size(558, 37)
        Me.BarraDeProgessoGrande.TabIndex = 1
        Me.BarraDeProgessoGrande.Value = 0
        Me.BarraDeProgessoGrande.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(558, 16)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Visible = False
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeUltimaData, Me.textoCodigo, Me.ToolStripStatusLabel2, Me.rodapeInicio, Me.ToolStripStatusLabel4, Me.rodapeDataFim, Me.ToolStripStatusLabel3, Me.rodapeTudoEmDia})
        Me.rodape.Location = New System.Drawing.Point(0, 386)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(683, 22)
        Me.rodape.TabIndex = 3
        Me.rodape.Text = "StatusStrip1"
        Me.rodape.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel1.Text = "Última data: "
        '
        'rodapeUltimaData
        '
        Me.rodapeUltimaData.Name = "rodapeUltimaData"
        Me.rodapeUltimaData.Size = New System.Drawing.Size(34, 17)
        Me.rodapeUltimaData.Text = "Vazio"
        '
        'textoCodigo
        '
        Me.textoCodigo.Name = "textoCodigo"
        Me.textoCodigo.Size = New System.Drawing.Size(36, 17)
        Me.textoCodigo.Text = "Novo"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel2.Text = "   Início: "
        '
        'rodapeInicio
        '
        Me.rodapeInicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeInicio.ForeColor = System.Drawing.Color.Red
        Me.rodapeInicio.Name = "rodapeInicio"
        Me.rodapeInicio.Size = New System.Drawing.Size(36, 17)
        Me.rodapeInicio.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel4.Text = "  Fim: "
        '
        'rodapeDataFim
        '
        Me.rodapeDataFim.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataFim.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataFim.Name = "rodapeDataFim"
        Me.rodapeDataFim.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDataFim.Text = "Vazio"
        '
        'legendaValidacao
        '
        Me.legendaValidacao.BackColor = System.Drawing.Color.White
        Me.legendaValidacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaValidacao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacao.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidacao.Name = "legendaValidacao"
        Me.legendaValidacao.Size = New System.Drawing.Size(558, 37)
        Me.legendaValidacao.TabIndex = 62
        Me.legendaValidacao.Text = "Aguardando..."
        Me.legendaValidacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel3.Text = "Em dia: "
        '
        'rodapeTudoEmDia
        '
        Me.rodapeTudoEmDia.Name = "rodapeTudoEmDia"
        Me.rodapeTudoEmDia.Size = New System.Drawing.Size(33, 17)
        Me.rodapeTudoEmDia.Text = "False"
        '
        'FrmSaftMensal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 457)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSaftMensal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Gerando SAFT-AO"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BarraDeProgessoGrande As Bunifu.Framework.UI.BunifuProgressBar
    Friend WithEvents COMBOAnoFiscal As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUltimaData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents textoCodigo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents comboMes As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataFim As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoSair As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoCriar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaValidacao As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTudoEmDia As System.Windows.Forms.ToolStripStatusLabel
End Class
