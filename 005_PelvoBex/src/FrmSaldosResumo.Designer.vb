<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaldosResumo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSaldosResumo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.botaoVerDespesas = New System.Windows.Forms.LinkLabel()
        Me.botaoVerReceitas = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoSaldo = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.textoSaidas = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.textoEntradas = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoAprovar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataInicio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapedataFinal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(791, 436)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.StatusStrip1)
        Me.Panel4.Controls.Add(Me.botaoVerDespesas)
        Me.Panel4.Controls.Add(Me.botaoVerReceitas)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.textoSaldo)
        Me.Panel4.Controls.Add(Me.textoSaidas)
        Me.Panel4.Controls.Add(Me.textoEntradas)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 34)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(791, 351)
        Me.Panel4.TabIndex = 2
        '
        'botaoVerDespesas
        '
        Me.botaoVerDespesas.AutoSize = True
        Me.botaoVerDespesas.Location = New System.Drawing.Point(522, 129)
        Me.botaoVerDespesas.Name = "botaoVerDespesas"
        Me.botaoVerDespesas.Size = New System.Drawing.Size(137, 13)
        Me.botaoVerDespesas.TabIndex = 13
        Me.botaoVerDespesas.TabStop = True
        Me.botaoVerDespesas.Text = "Como e quando foi gasto??"
        '
        'botaoVerReceitas
        '
        Me.botaoVerReceitas.AutoSize = True
        Me.botaoVerReceitas.Location = New System.Drawing.Point(130, 129)
        Me.botaoVerReceitas.Name = "botaoVerReceitas"
        Me.botaoVerReceitas.Size = New System.Drawing.Size(152, 13)
        Me.botaoVerReceitas.TabIndex = 12
        Me.botaoVerReceitas.TabStop = True
        Me.botaoVerReceitas.Text = "Como e quando foi recebido??"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(26, 267)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(748, 34)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "SALDO DISPONÍVEL"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(406, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 34)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "TOTAL DESPESAS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label2.Location = New System.Drawing.Point(22, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(368, 34)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "TOTAL RECEITAS"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoSaldo
        '
        Me.textoSaldo.ActiveBorderThickness = 1
        Me.textoSaldo.ActiveCornerRadius = 20
        Me.textoSaldo.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.textoSaldo.ActiveForecolor = System.Drawing.Color.White
        Me.textoSaldo.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.textoSaldo.BackColor = System.Drawing.Color.White
        Me.textoSaldo.BackgroundImage = CType(resources.GetObject("textoSaldo.BackgroundImage"), System.Drawing.Image)
        Me.textoSaldo.ButtonText = "SALDOS"
        Me.textoSaldo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.textoSaldo.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSaldo.ForeColor = System.Drawing.Color.Blue
        Me.textoSaldo.IdleBorderThickness = 1
        Me.textoSaldo.IdleCornerRadius = 20
        Me.textoSaldo.IdleFillColor = System.Drawing.Color.White
        Me.textoSaldo.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.textoSaldo.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.textoSaldo.Location = New System.Drawing.Point(20, 159)
        Me.textoSaldo.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.textoSaldo.Name = "textoSaldo"
        Me.textoSaldo.Size = New System.Drawing.Size(754, 106)
        Me.textoSaldo.TabIndex = 7
        Me.textoSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoSaidas
        '
        Me.textoSaidas.ActiveBorderThickness = 1
        Me.textoSaidas.ActiveCornerRadius = 20
        Me.textoSaidas.ActiveFillColor = System.Drawing.Color.Red
        Me.textoSaidas.ActiveForecolor = System.Drawing.Color.White
        Me.textoSaidas.ActiveLineColor = System.Drawing.Color.Red
        Me.textoSaidas.BackColor = System.Drawing.Color.White
        Me.textoSaidas.BackgroundImage = CType(resources.GetObject("textoSaidas.BackgroundImage"), System.Drawing.Image)
        Me.textoSaidas.ButtonText = "DESPESAS"
        Me.textoSaidas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.textoSaidas.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSaidas.ForeColor = System.Drawing.Color.SeaGreen
        Me.textoSaidas.IdleBorderThickness = 1
        Me.textoSaidas.IdleCornerRadius = 20
        Me.textoSaidas.IdleFillColor = System.Drawing.Color.White
        Me.textoSaidas.IdleForecolor = System.Drawing.Color.Red
        Me.textoSaidas.IdleLineColor = System.Drawing.Color.Red
        Me.textoSaidas.Location = New System.Drawing.Point(403, 11)
        Me.textoSaidas.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.textoSaidas.Name = "textoSaidas"
        Me.textoSaidas.Size = New System.Drawing.Size(373, 83)
        Me.textoSaidas.TabIndex = 6
        Me.textoSaidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoEntradas
        '
        Me.textoEntradas.ActiveBorderThickness = 1
        Me.textoEntradas.ActiveCornerRadius = 20
        Me.textoEntradas.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.ActiveForecolor = System.Drawing.Color.White
        Me.textoEntradas.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.BackColor = System.Drawing.Color.White
        Me.textoEntradas.BackgroundImage = CType(resources.GetObject("textoEntradas.BackgroundImage"), System.Drawing.Image)
        Me.textoEntradas.ButtonText = "RECEITAS"
        Me.textoEntradas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.textoEntradas.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEntradas.ForeColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.IdleBorderThickness = 1
        Me.textoEntradas.IdleCornerRadius = 20
        Me.textoEntradas.IdleFillColor = System.Drawing.Color.White
        Me.textoEntradas.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.textoEntradas.Location = New System.Drawing.Point(22, 11)
        Me.textoEntradas.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.textoEntradas.Name = "textoEntradas"
        Me.textoEntradas.Size = New System.Drawing.Size(368, 83)
        Me.textoEntradas.TabIndex = 5
        Me.textoEntradas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.botaoAprovar)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 385)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(791, 51)
        Me.Panel3.TabIndex = 1
        '
        'botaoAprovar
        '
        Me.botaoAprovar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAprovar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAprovar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAprovar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAprovar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAprovar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAprovar.Image = CType(resources.GetObject("botaoAprovar.Image"), System.Drawing.Image)
        Me.botaoAprovar.Location = New System.Drawing.Point(346, 8)
        Me.botaoAprovar.Name = "botaoAprovar"
        Me.botaoAprovar.Size = New System.Drawing.Size(102, 33)
        Me.botaoAprovar.TabIndex = 57
        Me.botaoAprovar.Text = "OK"
        Me.botaoAprovar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAprovar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAprovar.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(791, 34)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(791, 34)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "CONSULTANDO SALDO"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeDataInicio, Me.ToolStripStatusLabel3, Me.rodapedataFinal})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 329)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(791, 22)
        Me.StatusStrip1.TabIndex = 14
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel1.Text = "Data Inicio: "
        '
        'rodapeDataInicio
        '
        Me.rodapeDataInicio.Name = "rodapeDataInicio"
        Me.rodapeDataInicio.Size = New System.Drawing.Size(35, 17)
        Me.rodapeDataInicio.Text = "Tudo"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel3.Text = "Data final: "
        '
        'rodapedataFinal
        '
        Me.rodapedataFinal.Name = "rodapedataFinal"
        Me.rodapedataFinal.Size = New System.Drawing.Size(35, 17)
        Me.rodapedataFinal.Text = "Tudo"
        '
        'FrmSaldosResumo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 436)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSaldosResumo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Consultando Saldo"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents textoSaldo As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents textoSaidas As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents textoEntradas As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoAprovar As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents botaoVerDespesas As System.Windows.Forms.LinkLabel
    Friend WithEvents botaoVerReceitas As System.Windows.Forms.LinkLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataInicio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapedataFinal As System.Windows.Forms.ToolStripStatusLabel
End Class
