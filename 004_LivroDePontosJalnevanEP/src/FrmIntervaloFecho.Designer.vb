<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIntervaloFecho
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIntervaloFecho))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.textoDescricao = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.botaoEntrar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.textoDataHoraInicio = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BunifuThinButton21 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoIntervalo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.textoNomeFuncionario = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(958, 527)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 32)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(958, 461)
        Me.Panel4.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.textoDescricao)
        Me.GroupBox1.Controls.Add(Me.BunifuThinButton21)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.botaoEntrar)
        Me.GroupBox1.Controls.Add(Me.textoDataHoraInicio)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(958, 461)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TERMINANDO O MEU INTERVALO"
        '
        'textoDescricao
        '
        Me.textoDescricao.BackColor = System.Drawing.Color.White
        Me.textoDescricao.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescricao.Location = New System.Drawing.Point(12, 145)
        Me.textoDescricao.Name = "textoDescricao"
        Me.textoDescricao.Size = New System.Drawing.Size(934, 213)
        Me.textoDescricao.TabIndex = 7
        Me.textoDescricao.Text = "------"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(934, 35)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "INÍCIO:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'botaoEntrar
        '
        Me.botaoEntrar.ActiveBorderThickness = 1
        Me.botaoEntrar.ActiveCornerRadius = 20
        Me.botaoEntrar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoEntrar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.BackColor = System.Drawing.Color.White
        Me.botaoEntrar.BackgroundImage = CType(resources.GetObject("botaoEntrar.BackgroundImage"), System.Drawing.Image)
        Me.botaoEntrar.ButtonText = "FINALIZAR INTERVALO"
        Me.botaoEntrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEntrar.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEntrar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.IdleBorderThickness = 1
        Me.botaoEntrar.IdleCornerRadius = 20
        Me.botaoEntrar.IdleFillColor = System.Drawing.Color.White
        Me.botaoEntrar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.Location = New System.Drawing.Point(478, 387)
        Me.botaoEntrar.Margin = New System.Windows.Forms.Padding(4)
        Me.botaoEntrar.Name = "botaoEntrar"
        Me.botaoEntrar.Size = New System.Drawing.Size(352, 72)
        Me.botaoEntrar.TabIndex = 40
        Me.botaoEntrar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDataHoraInicio
        '
        Me.textoDataHoraInicio.BackColor = System.Drawing.Color.White
        Me.textoDataHoraInicio.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataHoraInicio.Location = New System.Drawing.Point(12, 65)
        Me.textoDataHoraInicio.Name = "textoDataHoraInicio"
        Me.textoDataHoraInicio.Size = New System.Drawing.Size(934, 39)
        Me.textoDataHoraInicio.TabIndex = 5
        Me.textoDataHoraInicio.Text = "------"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(934, 31)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "DESCRIÇÃO:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BunifuThinButton21
        '
        Me.BunifuThinButton21.ActiveBorderThickness = 1
        Me.BunifuThinButton21.ActiveCornerRadius = 20
        Me.BunifuThinButton21.ActiveFillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BunifuThinButton21.ActiveForecolor = System.Drawing.Color.White
        Me.BunifuThinButton21.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BunifuThinButton21.BackColor = System.Drawing.Color.White
        Me.BunifuThinButton21.BackgroundImage = CType(resources.GetObject("BunifuThinButton21.BackgroundImage"), System.Drawing.Image)
        Me.BunifuThinButton21.ButtonText = "CANCELAR"
        Me.BunifuThinButton21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuThinButton21.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuThinButton21.ForeColor = System.Drawing.Color.Red
        Me.BunifuThinButton21.IdleBorderThickness = 1
        Me.BunifuThinButton21.IdleCornerRadius = 20
        Me.BunifuThinButton21.IdleFillColor = System.Drawing.Color.White
        Me.BunifuThinButton21.IdleForecolor = System.Drawing.Color.Red
        Me.BunifuThinButton21.IdleLineColor = System.Drawing.Color.Red
        Me.BunifuThinButton21.Location = New System.Drawing.Point(80, 387)
        Me.BunifuThinButton21.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.BunifuThinButton21.Name = "BunifuThinButton21"
        Me.BunifuThinButton21.Size = New System.Drawing.Size(312, 72)
        Me.BunifuThinButton21.TabIndex = 41
        Me.BunifuThinButton21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.StatusStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 493)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(958, 34)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoIntervalo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 12)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(958, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel1.Text = "Intervalo: "
        '
        'rodapeCodigoIntervalo
        '
        Me.rodapeCodigoIntervalo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoIntervalo.Name = "rodapeCodigoIntervalo"
        Me.rodapeCodigoIntervalo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoIntervalo.Text = "Vazio"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.textoNomeFuncionario)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(958, 32)
        Me.Panel2.TabIndex = 0
        '
        'textoNomeFuncionario
        '
        Me.textoNomeFuncionario.BackColor = System.Drawing.Color.White
        Me.textoNomeFuncionario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoNomeFuncionario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeFuncionario.ForeColor = System.Drawing.Color.Red
        Me.textoNomeFuncionario.Location = New System.Drawing.Point(0, 0)
        Me.textoNomeFuncionario.Name = "textoNomeFuncionario"
        Me.textoNomeFuncionario.Size = New System.Drawing.Size(958, 32)
        Me.textoNomeFuncionario.TabIndex = 8
        Me.textoNomeFuncionario.Text = "------"
        Me.textoNomeFuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmIntervaloFecho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 527)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmIntervaloFecho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Fechando intervalo"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents textoDescricao As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoDataHoraInicio As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoNomeFuncionario As System.Windows.Forms.Label
    Friend WithEvents rodapeCodigoIntervalo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BunifuThinButton21 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoEntrar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
