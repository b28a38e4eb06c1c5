<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCliFornRapido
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCliFornRapido))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.textoContribuinte = New System.Windows.Forms.TextBox()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.botaoGravar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoCalcelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoDeContas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.comboCategoria = New System.Windows.Forms.ComboBox()
        Me.legendaNome = New System.Windows.Forms.Label()
        Me.legendaTipoEntidade = New System.Windows.Forms.Label()
        Me.botaoAddModelo = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comboTipoDeContabilidade = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(641, 341)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.comboTipoDeContabilidade)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.textoContribuinte)
        Me.Panel3.Controls.Add(Me.textoDesignacao)
        Me.Panel3.Controls.Add(Me.botaoGravar)
        Me.Panel3.Controls.Add(Me.botaoCalcelar)
        Me.Panel3.Controls.Add(Me.rodape)
        Me.Panel3.Controls.Add(Me.comboCategoria)
        Me.Panel3.Controls.Add(Me.legendaNome)
        Me.Panel3.Controls.Add(Me.legendaTipoEntidade)
        Me.Panel3.Controls.Add(Me.botaoAddModelo)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(641, 341)
        Me.Panel3.TabIndex = 1
        '
        'textoContribuinte
        '
        Me.textoContribuinte.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoContribuinte.Location = New System.Drawing.Point(12, 181)
        Me.textoContribuinte.MaxLength = 16
        Me.textoContribuinte.Name = "textoContribuinte"
        Me.textoContribuinte.Size = New System.Drawing.Size(624, 31)
        Me.textoContribuinte.TabIndex = 273
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(12, 43)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(624, 31)
        Me.textoDesignacao.TabIndex = 272
        '
        'botaoGravar
        '
        Me.botaoGravar.ActiveBorderThickness = 1
        Me.botaoGravar.ActiveCornerRadius = 20
        Me.botaoGravar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGravar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.BackColor = System.Drawing.Color.White
        Me.botaoGravar.BackgroundImage = CType(resources.GetObject("botaoGravar.BackgroundImage"), System.Drawing.Image)
        Me.botaoGravar.ButtonText = "Gravar"
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleBorderThickness = 1
        Me.botaoGravar.IdleCornerRadius = 20
        Me.botaoGravar.IdleFillColor = System.Drawing.Color.White
        Me.botaoGravar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.Location = New System.Drawing.Point(313, 260)
        Me.botaoGravar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(170, 45)
        Me.botaoGravar.TabIndex = 270
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoCalcelar
        '
        Me.botaoCalcelar.ActiveBorderThickness = 1
        Me.botaoCalcelar.ActiveCornerRadius = 20
        Me.botaoCalcelar.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoCalcelar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCalcelar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoCalcelar.BackColor = System.Drawing.Color.White
        Me.botaoCalcelar.BackgroundImage = CType(resources.GetObject("botaoCalcelar.BackgroundImage"), System.Drawing.Image)
        Me.botaoCalcelar.ButtonText = "Cancelar"
        Me.botaoCalcelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCalcelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCalcelar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCalcelar.IdleBorderThickness = 1
        Me.botaoCalcelar.IdleCornerRadius = 20
        Me.botaoCalcelar.IdleFillColor = System.Drawing.Color.White
        Me.botaoCalcelar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoCalcelar.IdleLineColor = System.Drawing.Color.Red
        Me.botaoCalcelar.Location = New System.Drawing.Point(138, 260)
        Me.botaoCalcelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoCalcelar.Name = "botaoCalcelar"
        Me.botaoCalcelar.Size = New System.Drawing.Size(146, 45)
        Me.botaoCalcelar.TabIndex = 271
        Me.botaoCalcelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape
        '
        Me.rodape.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCategoriaCliente, Me.ToolStripStatusLabel2, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel4, Me.rodapeEntidade, Me.ToolStripStatusLabel6, Me.rodapeCodigoDeContas})
        Me.rodape.Location = New System.Drawing.Point(0, 319)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(641, 22)
        Me.rodape.TabIndex = 268
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel1.Text = "Id Cat: "
        '
        'rodapeCodigoCategoriaCliente
        '
        Me.rodapeCodigoCategoriaCliente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaCliente.Name = "rodapeCodigoCategoriaCliente"
        Me.rodapeCodigoCategoriaCliente.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCategoriaCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel2.Text = "Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCliente.Text = "Novo"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel4.Text = "Entidade: "
        '
        'rodapeEntidade
        '
        Me.rodapeEntidade.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEntidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeEntidade.Name = "rodapeEntidade"
        Me.rodapeEntidade.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEntidade.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel6.Text = "Côd.contas: "
        '
        'rodapeCodigoDeContas
        '
        Me.rodapeCodigoDeContas.Name = "rodapeCodigoDeContas"
        Me.rodapeCodigoDeContas.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoDeContas.Text = "31.1"
        '
        'comboCategoria
        '
        Me.comboCategoria.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCategoria.FormattingEnabled = True
        Me.comboCategoria.Location = New System.Drawing.Point(12, 110)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.Size = New System.Drawing.Size(573, 30)
        Me.comboCategoria.TabIndex = 250
        '
        'legendaNome
        '
        Me.legendaNome.BackColor = System.Drawing.Color.Transparent
        Me.legendaNome.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNome.Location = New System.Drawing.Point(12, 10)
        Me.legendaNome.Name = "legendaNome"
        Me.legendaNome.Size = New System.Drawing.Size(624, 30)
        Me.legendaNome.TabIndex = 253
        Me.legendaNome.Text = "NOME DO [FORNECEDORES]:"
        Me.legendaNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaTipoEntidade
        '
        Me.legendaTipoEntidade.BackColor = System.Drawing.Color.Transparent
        Me.legendaTipoEntidade.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTipoEntidade.Location = New System.Drawing.Point(12, 78)
        Me.legendaTipoEntidade.Name = "legendaTipoEntidade"
        Me.legendaTipoEntidade.Size = New System.Drawing.Size(624, 29)
        Me.legendaTipoEntidade.TabIndex = 255
        Me.legendaTipoEntidade.Text = "TIPO DE [FORNECEDOR]:"
        Me.legendaTipoEntidade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoAddModelo
        '
        Me.botaoAddModelo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddModelo.Image = CType(resources.GetObject("botaoAddModelo.Image"), System.Drawing.Image)
        Me.botaoAddModelo.Location = New System.Drawing.Point(594, 110)
        Me.botaoAddModelo.Name = "botaoAddModelo"
        Me.botaoAddModelo.Size = New System.Drawing.Size(42, 30)
        Me.botaoAddModelo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddModelo.TabIndex = 261
        Me.botaoAddModelo.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(624, 30)
        Me.Label9.TabIndex = 254
        Me.Label9.Text = "Nº DE IDENT. FISCAL (NIF):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboTipoDeContabilidade
        '
        Me.comboTipoDeContabilidade.BackColor = System.Drawing.SystemColors.Info
        Me.comboTipoDeContabilidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoDeContabilidade.FormattingEnabled = True
        Me.comboTipoDeContabilidade.Items.AddRange(New Object() {"Contabilidade Organizada", "Contabilidade Não Organizada"})
        Me.comboTipoDeContabilidade.Location = New System.Drawing.Point(227, 218)
        Me.comboTipoDeContabilidade.Name = "comboTipoDeContabilidade"
        Me.comboTipoDeContabilidade.Size = New System.Drawing.Size(409, 25)
        Me.comboTipoDeContabilidade.TabIndex = 321
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 218)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(205, 25)
        Me.Label26.TabIndex = 322
        Me.Label26.Text = "TIPO DE CONTABILIDADE:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmCliFornRapido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 341)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmCliFornRapido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo Rápido"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        CType(Me.botaoAddModelo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents comboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents legendaNome As System.Windows.Forms.Label
    Friend WithEvents legendaTipoEntidade As System.Windows.Forms.Label
    Friend WithEvents botaoAddModelo As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoDeContas As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoGravar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoCalcelar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents textoContribuinte As System.Windows.Forms.TextBox
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents comboTipoDeContabilidade As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
