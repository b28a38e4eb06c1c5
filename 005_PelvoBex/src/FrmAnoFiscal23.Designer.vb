<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnoFiscal23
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnoFiscal23))
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.botaoCancelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoGerirBancos = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.textoAno = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAccao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panelRodape.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.White
        Me.panelRodape.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelRodape.Controls.Add(Me.textoDesignacao)
        Me.panelRodape.Controls.Add(Me.botaoCancelar)
        Me.panelRodape.Controls.Add(Me.botaoGerirBancos)
        Me.panelRodape.Controls.Add(Me.textoAno)
        Me.panelRodape.Controls.Add(Me.Label1)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelRodape.Location = New System.Drawing.Point(0, 0)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(295, 221)
        Me.panelRodape.TabIndex = 99
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(14, 63)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(262, 86)
        Me.textoDesignacao.TabIndex = 176
        Me.textoDesignacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.botaoCancelar.Location = New System.Drawing.Point(15, 157)
        Me.botaoCancelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(102, 42)
        Me.botaoCancelar.TabIndex = 175
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoGerirBancos
        '
        Me.botaoGerirBancos.ActiveBorderThickness = 1
        Me.botaoGerirBancos.ActiveCornerRadius = 20
        Me.botaoGerirBancos.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoGerirBancos.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGerirBancos.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGerirBancos.BackColor = System.Drawing.Color.White
        Me.botaoGerirBancos.BackgroundImage = CType(resources.GetObject("botaoGerirBancos.BackgroundImage"), System.Drawing.Image)
        Me.botaoGerirBancos.ButtonText = "Gravar"
        Me.botaoGerirBancos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGerirBancos.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGerirBancos.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGerirBancos.IdleBorderThickness = 1
        Me.botaoGerirBancos.IdleCornerRadius = 20
        Me.botaoGerirBancos.IdleFillColor = System.Drawing.Color.White
        Me.botaoGerirBancos.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoGerirBancos.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGerirBancos.Location = New System.Drawing.Point(125, 157)
        Me.botaoGerirBancos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoGerirBancos.Name = "botaoGerirBancos"
        Me.botaoGerirBancos.Size = New System.Drawing.Size(116, 42)
        Me.botaoGerirBancos.TabIndex = 174
        Me.botaoGerirBancos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoAno
        '
        Me.textoAno.BackColor = System.Drawing.Color.White
        Me.textoAno.Dock = System.Windows.Forms.DockStyle.Top
        Me.textoAno.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAno.Location = New System.Drawing.Point(0, 0)
        Me.textoAno.Name = "textoAno"
        Me.textoAno.Size = New System.Drawing.Size(291, 21)
        Me.textoAno.TabIndex = 93
        Me.textoAno.Text = "Vazio"
        Me.textoAno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(263, 31)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "DESIGNAÇÃO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeAccao})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 199)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(295, 22)
        Me.StatusStrip1.TabIndex = 100
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel1.Text = "Acção: "
        '
        'rodapeAccao
        '
        Me.rodapeAccao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeAccao.Name = "rodapeAccao"
        Me.rodapeAccao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeAccao.Text = "Vazio"
        '
        'FrmAnoFiscal23
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(295, 221)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.panelRodape)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmAnoFiscal23"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de ano económico"
        Me.panelRodape.ResumeLayout(False)
        Me.panelRodape.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoAno As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAccao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoCancelar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoGerirBancos As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
End Class
