<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIntervaloAbertura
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIntervaloAbertura))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BunifuThinButton21 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoEntrar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboTipoInscricao = New System.Windows.Forms.ComboBox()
        Me.textoComentario = New System.Windows.Forms.RichTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaIntervalo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPagina = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.legendaNomeFuncionario = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(1024, 564)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.BunifuThinButton21)
        Me.Panel4.Controls.Add(Me.botaoEntrar)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.comboTipoInscricao)
        Me.Panel4.Controls.Add(Me.textoComentario)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 33)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1024, 497)
        Me.Panel4.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(987, 39)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Descrição"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.BunifuThinButton21.ButtonText = "Cancelar"
        Me.BunifuThinButton21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuThinButton21.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuThinButton21.ForeColor = System.Drawing.Color.Red
        Me.BunifuThinButton21.IdleBorderThickness = 1
        Me.BunifuThinButton21.IdleCornerRadius = 20
        Me.BunifuThinButton21.IdleFillColor = System.Drawing.Color.White
        Me.BunifuThinButton21.IdleForecolor = System.Drawing.Color.Red
        Me.BunifuThinButton21.IdleLineColor = System.Drawing.Color.Red
        Me.BunifuThinButton21.Location = New System.Drawing.Point(209, 406)
        Me.BunifuThinButton21.Margin = New System.Windows.Forms.Padding(4)
        Me.BunifuThinButton21.Name = "BunifuThinButton21"
        Me.BunifuThinButton21.Size = New System.Drawing.Size(247, 59)
        Me.BunifuThinButton21.TabIndex = 39
        Me.BunifuThinButton21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.botaoEntrar.ButtonText = "INICIAR INTERVALO"
        Me.botaoEntrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEntrar.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEntrar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.IdleBorderThickness = 1
        Me.botaoEntrar.IdleCornerRadius = 20
        Me.botaoEntrar.IdleFillColor = System.Drawing.Color.White
        Me.botaoEntrar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.Location = New System.Drawing.Point(523, 406)
        Me.botaoEntrar.Margin = New System.Windows.Forms.Padding(4)
        Me.botaoEntrar.Name = "botaoEntrar"
        Me.botaoEntrar.Size = New System.Drawing.Size(252, 59)
        Me.botaoEntrar.TabIndex = 38
        Me.botaoEntrar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(987, 41)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Categoria do intervalo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTipoInscricao
        '
        Me.comboTipoInscricao.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoInscricao.FormattingEnabled = True
        Me.comboTipoInscricao.Location = New System.Drawing.Point(12, 53)
        Me.comboTipoInscricao.Name = "comboTipoInscricao"
        Me.comboTipoInscricao.Size = New System.Drawing.Size(987, 38)
        Me.comboTipoInscricao.TabIndex = 9
        '
        'textoComentario
        '
        Me.textoComentario.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentario.Location = New System.Drawing.Point(12, 136)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(987, 263)
        Me.textoComentario.TabIndex = 8
        Me.textoComentario.Text = ""
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.StatusStrip1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 530)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1024, 34)
        Me.Panel3.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel2, Me.rodapeCodigoCategoriaIntervalo, Me.ToolStripStatusLabel3, Me.rodapeCodigoPagina})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 12)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(463, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(76, 17)
        Me.ToolStripStatusLabel1.Text = "Funcionário: "
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(113, 17)
        Me.ToolStripStatusLabel2.Text = "Categoria Intervalo: "
        '
        'rodapeCodigoCategoriaIntervalo
        '
        Me.rodapeCodigoCategoriaIntervalo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaIntervalo.Name = "rodapeCodigoCategoriaIntervalo"
        Me.rodapeCodigoCategoriaIntervalo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriaIntervalo.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel3.Text = "Pág: "
        '
        'rodapeCodigoPagina
        '
        Me.rodapeCodigoPagina.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPagina.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoPagina.Name = "rodapeCodigoPagina"
        Me.rodapeCodigoPagina.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoPagina.Text = "Vazio"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.legendaNomeFuncionario)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1024, 33)
        Me.Panel2.TabIndex = 0
        '
        'legendaNomeFuncionario
        '
        Me.legendaNomeFuncionario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaNomeFuncionario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeFuncionario.Location = New System.Drawing.Point(0, 0)
        Me.legendaNomeFuncionario.Name = "legendaNomeFuncionario"
        Me.legendaNomeFuncionario.Size = New System.Drawing.Size(1024, 33)
        Me.legendaNomeFuncionario.TabIndex = 12
        Me.legendaNomeFuncionario.Text = "Registo de intervalo"
        Me.legendaNomeFuncionario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmIntervaloAbertura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 564)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmIntervaloAbertura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Iniciando um intervalo"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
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
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboTipoInscricao As System.Windows.Forms.ComboBox
    Friend WithEvents textoComentario As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaIntervalo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaNomeFuncionario As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPagina As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BunifuThinButton21 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoEntrar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
