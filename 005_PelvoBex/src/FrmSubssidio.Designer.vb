<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSubssidio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSubssidio))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BunifuThinButton21 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.textoValorSubssidio = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.botaoAdicionar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.comboTiposSubssidio = New System.Windows.Forms.ComboBox()
        Me.legendaUnidadeSubssidio = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSubssidio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCategoriaSubssidio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BunifuThinButton21)
        Me.GroupBox1.Controls.Add(Me.textoValorSubssidio)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.botaoAdicionar)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.comboTiposSubssidio)
        Me.GroupBox1.Controls.Add(Me.legendaUnidadeSubssidio)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(349, 143)
        Me.GroupBox1.TabIndex = 186
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Escola um subssídio"
        '
        'BunifuThinButton21
        '
        Me.BunifuThinButton21.ActiveBorderThickness = 1
        Me.BunifuThinButton21.ActiveCornerRadius = 20
        Me.BunifuThinButton21.ActiveFillColor = System.Drawing.Color.Red
        Me.BunifuThinButton21.ActiveForecolor = System.Drawing.Color.White
        Me.BunifuThinButton21.ActiveLineColor = System.Drawing.Color.Red
        Me.BunifuThinButton21.BackColor = System.Drawing.Color.White
        Me.BunifuThinButton21.BackgroundImage = CType(resources.GetObject("BunifuThinButton21.BackgroundImage"), System.Drawing.Image)
        Me.BunifuThinButton21.ButtonText = "Cancelar"
        Me.BunifuThinButton21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuThinButton21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuThinButton21.ForeColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.IdleBorderThickness = 1
        Me.BunifuThinButton21.IdleCornerRadius = 20
        Me.BunifuThinButton21.IdleFillColor = System.Drawing.Color.White
        Me.BunifuThinButton21.IdleForecolor = System.Drawing.Color.Red
        Me.BunifuThinButton21.IdleLineColor = System.Drawing.Color.Red
        Me.BunifuThinButton21.Location = New System.Drawing.Point(54, 81)
        Me.BunifuThinButton21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BunifuThinButton21.Name = "BunifuThinButton21"
        Me.BunifuThinButton21.Size = New System.Drawing.Size(121, 43)
        Me.BunifuThinButton21.TabIndex = 182
        Me.BunifuThinButton21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoValorSubssidio
        '
        Me.textoValorSubssidio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoValorSubssidio.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorSubssidio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoValorSubssidio.HintForeColor = System.Drawing.Color.Empty
        Me.textoValorSubssidio.HintText = ""
        Me.textoValorSubssidio.isPassword = False
        Me.textoValorSubssidio.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoValorSubssidio.LineIdleColor = System.Drawing.Color.Gray
        Me.textoValorSubssidio.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoValorSubssidio.LineThickness = 1
        Me.textoValorSubssidio.Location = New System.Drawing.Point(97, 50)
        Me.textoValorSubssidio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoValorSubssidio.Name = "textoValorSubssidio"
        Me.textoValorSubssidio.Size = New System.Drawing.Size(170, 27)
        Me.textoValorSubssidio.TabIndex = 179
        Me.textoValorSubssidio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 53)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 24)
        Me.Label30.TabIndex = 177
        Me.Label30.Text = "Valor:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.ActiveBorderThickness = 1
        Me.botaoAdicionar.ActiveCornerRadius = 20
        Me.botaoAdicionar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoAdicionar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionar.BackColor = System.Drawing.Color.White
        Me.botaoAdicionar.BackgroundImage = CType(resources.GetObject("botaoAdicionar.BackgroundImage"), System.Drawing.Image)
        Me.botaoAdicionar.ButtonText = "Salvar"
        Me.botaoAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdicionar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionar.IdleBorderThickness = 1
        Me.botaoAdicionar.IdleCornerRadius = 20
        Me.botaoAdicionar.IdleFillColor = System.Drawing.Color.White
        Me.botaoAdicionar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionar.Location = New System.Drawing.Point(183, 81)
        Me.botaoAdicionar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(121, 43)
        Me.botaoAdicionar.TabIndex = 181
        Me.botaoAdicionar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 25)
        Me.Label31.TabIndex = 176
        Me.Label31.Text = "Categoria:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboTiposSubssidio
        '
        Me.comboTiposSubssidio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTiposSubssidio.FormattingEnabled = True
        Me.comboTiposSubssidio.Location = New System.Drawing.Point(97, 21)
        Me.comboTiposSubssidio.Name = "comboTiposSubssidio"
        Me.comboTiposSubssidio.Size = New System.Drawing.Size(246, 25)
        Me.comboTiposSubssidio.TabIndex = 175
        '
        'legendaUnidadeSubssidio
        '
        Me.legendaUnidadeSubssidio.AutoSize = True
        Me.legendaUnidadeSubssidio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaUnidadeSubssidio.Location = New System.Drawing.Point(281, 57)
        Me.legendaUnidadeSubssidio.Name = "legendaUnidadeSubssidio"
        Me.legendaUnidadeSubssidio.Size = New System.Drawing.Size(62, 17)
        Me.legendaUnidadeSubssidio.TabIndex = 172
        Me.legendaUnidadeSubssidio.Text = "Unidade"
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigo, Me.ToolStripStatusLabel3, Me.rodapeCodigoSubssidio, Me.ToolStripStatusLabel2, Me.rodapeCategoriaSubssidio})
        Me.rodape.Location = New System.Drawing.Point(0, 146)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(349, 22)
        Me.rodape.TabIndex = 190
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Func: "
        '
        'rodapeCodigo
        '
        Me.rodapeCodigo.Name = "rodapeCodigo"
        Me.rodapeCodigo.Size = New System.Drawing.Size(25, 17)
        Me.rodapeCodigo.Text = "000"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel3.Text = "Sub: "
        '
        'rodapeCodigoSubssidio
        '
        Me.rodapeCodigoSubssidio.Name = "rodapeCodigoSubssidio"
        Me.rodapeCodigoSubssidio.Size = New System.Drawing.Size(25, 17)
        Me.rodapeCodigoSubssidio.Text = "000"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel2.Text = "Cat: "
        '
        'rodapeCategoriaSubssidio
        '
        Me.rodapeCategoriaSubssidio.Name = "rodapeCategoriaSubssidio"
        Me.rodapeCategoriaSubssidio.Size = New System.Drawing.Size(25, 17)
        Me.rodapeCategoriaSubssidio.Text = "000"
        '
        'FrmSubssidio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(349, 168)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmSubssidio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents textoValorSubssidio As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents botaoAdicionar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents comboTiposSubssidio As System.Windows.Forms.ComboBox
    Friend WithEvents legendaUnidadeSubssidio As System.Windows.Forms.Label
    Friend WithEvents BunifuThinButton21 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoSubssidio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCategoriaSubssidio As System.Windows.Forms.ToolStripStatusLabel
End Class
