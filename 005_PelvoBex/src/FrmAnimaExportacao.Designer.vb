<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnimaExportacao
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnimaExportacao))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.painelCentral = New System.Windows.Forms.Panel()
        Me.painelCentralDireito = New System.Windows.Forms.Panel()
        Me.barraDeProgresso = New Bunifu.Framework.UI.BunifuCircleProgressbar()
        Me.painelCentralSala = New System.Windows.Forms.Panel()
        Me.painelCentralEsquerdo = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.legendaPercentagem = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaTempo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.legendaTitulo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.painelCentral.SuspendLayout()
        Me.painelCentralDireito.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.painelCentral)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(649, 431)
        Me.Panel1.TabIndex = 0
        '
        'painelCentral
        '
        Me.painelCentral.Controls.Add(Me.painelCentralDireito)
        Me.painelCentral.Controls.Add(Me.painelCentralSala)
        Me.painelCentral.Controls.Add(Me.painelCentralEsquerdo)
        Me.painelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelCentral.Location = New System.Drawing.Point(0, 35)
        Me.painelCentral.Name = "painelCentral"
        Me.painelCentral.Size = New System.Drawing.Size(649, 352)
        Me.painelCentral.TabIndex = 2
        '
        'painelCentralDireito
        '
        Me.painelCentralDireito.Controls.Add(Me.barraDeProgresso)
        Me.painelCentralDireito.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelCentralDireito.Location = New System.Drawing.Point(129, 0)
        Me.painelCentralDireito.Name = "painelCentralDireito"
        Me.painelCentralDireito.Size = New System.Drawing.Size(390, 352)
        Me.painelCentralDireito.TabIndex = 3
        '
        'barraDeProgresso
        '
        Me.barraDeProgresso.animated = False
        Me.barraDeProgresso.animationIterval = 5
        Me.barraDeProgresso.animationSpeed = 300
        Me.barraDeProgresso.BackColor = System.Drawing.Color.White
        Me.barraDeProgresso.BackgroundImage = CType(resources.GetObject("barraDeProgresso.BackgroundImage"), System.Drawing.Image)
        Me.barraDeProgresso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.barraDeProgresso.Font = New System.Drawing.Font("Century Gothic", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barraDeProgresso.ForeColor = System.Drawing.Color.SeaGreen
        Me.barraDeProgresso.LabelVisible = True
        Me.barraDeProgresso.LineProgressThickness = 16
        Me.barraDeProgresso.LineThickness = 16
        Me.barraDeProgresso.Location = New System.Drawing.Point(0, 0)
        Me.barraDeProgresso.Margin = New System.Windows.Forms.Padding(19, 18, 19, 18)
        Me.barraDeProgresso.MaxValue = 100
        Me.barraDeProgresso.Name = "barraDeProgresso"
        Me.barraDeProgresso.ProgressBackColor = System.Drawing.Color.Gainsboro
        Me.barraDeProgresso.ProgressColor = System.Drawing.Color.SeaGreen
        Me.barraDeProgresso.Size = New System.Drawing.Size(352, 352)
        Me.barraDeProgresso.TabIndex = 1
        Me.barraDeProgresso.Value = 0
        '
        'painelCentralSala
        '
        Me.painelCentralSala.Dock = System.Windows.Forms.DockStyle.Right
        Me.painelCentralSala.Location = New System.Drawing.Point(519, 0)
        Me.painelCentralSala.Name = "painelCentralSala"
        Me.painelCentralSala.Size = New System.Drawing.Size(130, 352)
        Me.painelCentralSala.TabIndex = 2
        '
        'painelCentralEsquerdo
        '
        Me.painelCentralEsquerdo.Dock = System.Windows.Forms.DockStyle.Left
        Me.painelCentralEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.painelCentralEsquerdo.Name = "painelCentralEsquerdo"
        Me.painelCentralEsquerdo.Size = New System.Drawing.Size(129, 352)
        Me.painelCentralEsquerdo.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.legendaPercentagem)
        Me.Panel3.Controls.Add(Me.rodape)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 387)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(649, 44)
        Me.Panel3.TabIndex = 1
        '
        'legendaPercentagem
        '
        Me.legendaPercentagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaPercentagem.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPercentagem.ForeColor = System.Drawing.Color.Red
        Me.legendaPercentagem.Location = New System.Drawing.Point(0, 0)
        Me.legendaPercentagem.Name = "legendaPercentagem"
        Me.legendaPercentagem.Size = New System.Drawing.Size(649, 22)
        Me.legendaPercentagem.TabIndex = 2
        Me.legendaPercentagem.Text = "---"
        Me.legendaPercentagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeNumeroTotal, Me.ToolStripStatusLabel3, Me.rodapeNumeroActual, Me.ToolStripStatusLabel2, Me.legendaTempo})
        Me.rodape.Location = New System.Drawing.Point(0, 22)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(649, 22)
        Me.rodape.TabIndex = 0
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel1.Text = "Total: "
        '
        'rodapeNumeroTotal
        '
        Me.rodapeNumeroTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroTotal.ForeColor = System.Drawing.Color.Red
        Me.rodapeNumeroTotal.Name = "rodapeNumeroTotal"
        Me.rodapeNumeroTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNumeroTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel3.Text = " Actual: "
        '
        'rodapeNumeroActual
        '
        Me.rodapeNumeroActual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroActual.ForeColor = System.Drawing.Color.Blue
        Me.rodapeNumeroActual.Name = "rodapeNumeroActual"
        Me.rodapeNumeroActual.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNumeroActual.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(107, 17)
        Me.ToolStripStatusLabel2.Text = "   Tempo para sair: "
        '
        'legendaTempo
        '
        Me.legendaTempo.Name = "legendaTempo"
        Me.legendaTempo.Size = New System.Drawing.Size(13, 17)
        Me.legendaTempo.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.legendaTitulo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(649, 35)
        Me.Panel2.TabIndex = 0
        '
        'legendaTitulo
        '
        Me.legendaTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaTitulo.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTitulo.Location = New System.Drawing.Point(0, 0)
        Me.legendaTitulo.Name = "legendaTitulo"
        Me.legendaTitulo.Size = New System.Drawing.Size(649, 35)
        Me.legendaTitulo.TabIndex = 3
        Me.legendaTitulo.Text = "ESTAMOS COPIANDO..."
        Me.legendaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'FrmAnimaExportacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 431)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmAnimaExportacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Mostrando o progresso de importação"
        Me.Panel1.ResumeLayout(False)
        Me.painelCentral.ResumeLayout(False)
        Me.painelCentralDireito.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents painelCentral As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroActual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents legendaPercentagem As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents legendaTitulo As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaTempo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents painelCentralDireito As System.Windows.Forms.Panel
    Friend WithEvents painelCentralSala As System.Windows.Forms.Panel
    Friend WithEvents painelCentralEsquerdo As System.Windows.Forms.Panel
    Friend WithEvents barraDeProgresso As Bunifu.Framework.UI.BunifuCircleProgressbar
End Class
