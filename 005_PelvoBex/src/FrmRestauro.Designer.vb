<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRestauro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRestauro))
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoRestauro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalRestauros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RodapeCaminho = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoContibuar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoCancelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Rodape.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Rodape
        '
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoRestauro, Me.ToolStripStatusLabel2, Me.rodapeTotalRestauros, Me.RodapeCaminho})
        Me.Rodape.Location = New System.Drawing.Point(0, 265)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(457, 22)
        Me.Rodape.TabIndex = 4
        Me.Rodape.Text = "StatusStrip1"
        Me.Rodape.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel1.Text = "Côd_Restauro: "
        '
        'rodapeCodigoRestauro
        '
        Me.rodapeCodigoRestauro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoRestauro.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoRestauro.Name = "rodapeCodigoRestauro"
        Me.rodapeCodigoRestauro.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoRestauro.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(131, 17)
        Me.ToolStripStatusLabel2.Text = "  Restauros agendados: "
        '
        'rodapeTotalRestauros
        '
        Me.rodapeTotalRestauros.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalRestauros.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalRestauros.Name = "rodapeTotalRestauros"
        Me.rodapeTotalRestauros.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTotalRestauros.Text = "Vazio"
        '
        'RodapeCaminho
        '
        Me.RodapeCaminho.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RodapeCaminho.Name = "RodapeCaminho"
        Me.RodapeCaminho.Size = New System.Drawing.Size(35, 17)
        Me.RodapeCaminho.Text = "Vazio"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(457, 287)
        Me.Panel1.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 23)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(457, 215)
        Me.Panel4.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(457, 215)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ATENÇÃO"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(3, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(451, 34)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Deseja realmente continuar?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(451, 65)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "O restauro está prestes a ser executado. Isto fará o programa ignorar os dados ac" & _
    "tuais e regressar para os dados anteriores (referentes à este restauro)."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.botaoContibuar)
        Me.Panel3.Controls.Add(Me.botaoCancelar)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 238)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(457, 49)
        Me.Panel3.TabIndex = 1
        '
        'botaoContibuar
        '
        Me.botaoContibuar.ActiveBorderThickness = 1
        Me.botaoContibuar.ActiveCornerRadius = 20
        Me.botaoContibuar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoContibuar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoContibuar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoContibuar.BackColor = System.Drawing.Color.White
        Me.botaoContibuar.BackgroundImage = CType(resources.GetObject("botaoContibuar.BackgroundImage"), System.Drawing.Image)
        Me.botaoContibuar.ButtonText = "Continuar"
        Me.botaoContibuar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoContibuar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoContibuar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoContibuar.IdleBorderThickness = 1
        Me.botaoContibuar.IdleCornerRadius = 20
        Me.botaoContibuar.IdleFillColor = System.Drawing.Color.White
        Me.botaoContibuar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoContibuar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoContibuar.Location = New System.Drawing.Point(315, 7)
        Me.botaoContibuar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoContibuar.Name = "botaoContibuar"
        Me.botaoContibuar.Size = New System.Drawing.Size(121, 37)
        Me.botaoContibuar.TabIndex = 5
        Me.botaoContibuar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoCancelar
        '
        Me.botaoCancelar.ActiveBorderThickness = 1
        Me.botaoCancelar.ActiveCornerRadius = 20
        Me.botaoCancelar.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoCancelar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCancelar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoCancelar.BackColor = System.Drawing.Color.White
        Me.botaoCancelar.BackgroundImage = CType(resources.GetObject("botaoCancelar.BackgroundImage"), System.Drawing.Image)
        Me.botaoCancelar.ButtonText = "Cancelar"
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCancelar.IdleBorderThickness = 1
        Me.botaoCancelar.IdleCornerRadius = 20
        Me.botaoCancelar.IdleFillColor = System.Drawing.Color.White
        Me.botaoCancelar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoCancelar.IdleLineColor = System.Drawing.Color.Red
        Me.botaoCancelar.Location = New System.Drawing.Point(186, 7)
        Me.botaoCancelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(121, 37)
        Me.botaoCancelar.TabIndex = 4
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(457, 23)
        Me.Panel2.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(457, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "RESTAURO DO BANCO DE DADOS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmRestauro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 287)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Rodape)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmRestauro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Restauro do Sistema"
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents RodapeCaminho As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents botaoContibuar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoCancelar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoRestauro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalRestauros As System.Windows.Forms.ToolStripStatusLabel
End Class
