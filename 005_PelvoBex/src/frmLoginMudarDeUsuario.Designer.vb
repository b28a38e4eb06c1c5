<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoginMudarDeUsuario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoginMudarDeUsuario))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.imegemUsername = New System.Windows.Forms.PictureBox()
        Me.imagemSenha = New System.Windows.Forms.PictureBox()
        Me.textoSenha = New System.Windows.Forms.TextBox()
        Me.BunifuSeparator1 = New Bunifu.Framework.UI.BunifuSeparator()
        Me.selectorMostrar = New System.Windows.Forms.CheckBox()
        Me.botaoSair = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoEntrar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.BunifuCustomLabel2 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.BunifuCustomLabel1 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.textoUsername = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BunifuCustomLabel3 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.imegemUsername, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imagemSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(225, 220)
        Me.Panel1.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(225, 200)
        Me.Panel3.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(225, 200)
        Me.Panel5.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.imegemUsername)
        Me.GroupBox1.Controls.Add(Me.imagemSenha)
        Me.GroupBox1.Controls.Add(Me.textoSenha)
        Me.GroupBox1.Controls.Add(Me.BunifuSeparator1)
        Me.GroupBox1.Controls.Add(Me.selectorMostrar)
        Me.GroupBox1.Controls.Add(Me.botaoSair)
        Me.GroupBox1.Controls.Add(Me.botaoEntrar)
        Me.GroupBox1.Controls.Add(Me.BunifuCustomLabel2)
        Me.GroupBox1.Controls.Add(Me.BunifuCustomLabel1)
        Me.GroupBox1.Controls.Add(Me.textoUsername)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'imegemUsername
        '
        Me.imegemUsername.Image = CType(resources.GetObject("imegemUsername.Image"), System.Drawing.Image)
        Me.imegemUsername.Location = New System.Drawing.Point(3, 38)
        Me.imegemUsername.Name = "imegemUsername"
        Me.imegemUsername.Size = New System.Drawing.Size(24, 22)
        Me.imegemUsername.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imegemUsername.TabIndex = 11
        Me.imegemUsername.TabStop = False
        '
        'imagemSenha
        '
        Me.imagemSenha.Image = CType(resources.GetObject("imagemSenha.Image"), System.Drawing.Image)
        Me.imagemSenha.Location = New System.Drawing.Point(4, 96)
        Me.imagemSenha.Name = "imagemSenha"
        Me.imagemSenha.Size = New System.Drawing.Size(24, 24)
        Me.imagemSenha.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemSenha.TabIndex = 0
        Me.imagemSenha.TabStop = False
        '
        'textoSenha
        '
        Me.textoSenha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.textoSenha.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSenha.Location = New System.Drawing.Point(33, 96)
        Me.textoSenha.Name = "textoSenha"
        Me.textoSenha.Size = New System.Drawing.Size(160, 19)
        Me.textoSenha.TabIndex = 1
        Me.textoSenha.UseSystemPasswordChar = True
        '
        'BunifuSeparator1
        '
        Me.BunifuSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.BunifuSeparator1.ForeColor = System.Drawing.Color.Blue
        Me.BunifuSeparator1.LineColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.BunifuSeparator1.LineThickness = 1
        Me.BunifuSeparator1.Location = New System.Drawing.Point(33, 105)
        Me.BunifuSeparator1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BunifuSeparator1.Name = "BunifuSeparator1"
        Me.BunifuSeparator1.Size = New System.Drawing.Size(160, 20)
        Me.BunifuSeparator1.TabIndex = 9
        Me.BunifuSeparator1.Transparency = 255
        Me.BunifuSeparator1.Vertical = False
        '
        'selectorMostrar
        '
        Me.selectorMostrar.AutoSize = True
        Me.selectorMostrar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrar.Location = New System.Drawing.Point(33, 130)
        Me.selectorMostrar.Name = "selectorMostrar"
        Me.selectorMostrar.Size = New System.Drawing.Size(125, 20)
        Me.selectorMostrar.TabIndex = 2
        Me.selectorMostrar.Text = "Mostar caracteres"
        Me.selectorMostrar.UseVisualStyleBackColor = True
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
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSair.IdleBorderThickness = 1
        Me.botaoSair.IdleCornerRadius = 20
        Me.botaoSair.IdleFillColor = System.Drawing.Color.White
        Me.botaoSair.IdleForecolor = System.Drawing.Color.Red
        Me.botaoSair.IdleLineColor = System.Drawing.Color.Red
        Me.botaoSair.Location = New System.Drawing.Point(21, 158)
        Me.botaoSair.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(89, 36)
        Me.botaoSair.TabIndex = 4
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.botaoEntrar.ButtonText = "Mudar"
        Me.botaoEntrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEntrar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEntrar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.IdleBorderThickness = 1
        Me.botaoEntrar.IdleCornerRadius = 20
        Me.botaoEntrar.IdleFillColor = System.Drawing.Color.White
        Me.botaoEntrar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrar.Location = New System.Drawing.Point(118, 158)
        Me.botaoEntrar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.botaoEntrar.Name = "botaoEntrar"
        Me.botaoEntrar.Size = New System.Drawing.Size(94, 36)
        Me.botaoEntrar.TabIndex = 3
        Me.botaoEntrar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuCustomLabel2
        '
        Me.BunifuCustomLabel2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel2.Location = New System.Drawing.Point(4, 68)
        Me.BunifuCustomLabel2.Name = "BunifuCustomLabel2"
        Me.BunifuCustomLabel2.Size = New System.Drawing.Size(189, 21)
        Me.BunifuCustomLabel2.TabIndex = 5
        Me.BunifuCustomLabel2.Text = "Informe a palávra passe:"
        Me.BunifuCustomLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BunifuCustomLabel1
        '
        Me.BunifuCustomLabel1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel1.Location = New System.Drawing.Point(4, 12)
        Me.BunifuCustomLabel1.Name = "BunifuCustomLabel1"
        Me.BunifuCustomLabel1.Size = New System.Drawing.Size(189, 20)
        Me.BunifuCustomLabel1.TabIndex = 3
        Me.BunifuCustomLabel1.Text = "Informe o nome de usuário:"
        Me.BunifuCustomLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoUsername
        '
        Me.textoUsername.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoUsername.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoUsername.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoUsername.HintForeColor = System.Drawing.Color.Empty
        Me.textoUsername.HintText = ""
        Me.textoUsername.isPassword = False
        Me.textoUsername.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoUsername.LineIdleColor = System.Drawing.Color.Gray
        Me.textoUsername.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoUsername.LineThickness = 1
        Me.textoUsername.Location = New System.Drawing.Point(33, 38)
        Me.textoUsername.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.textoUsername.Name = "textoUsername"
        Me.textoUsername.Size = New System.Drawing.Size(160, 25)
        Me.textoUsername.TabIndex = 0
        Me.textoUsername.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.BunifuCustomLabel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(225, 20)
        Me.Panel2.TabIndex = 6
        '
        'BunifuCustomLabel3
        '
        Me.BunifuCustomLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BunifuCustomLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BunifuCustomLabel3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel3.Location = New System.Drawing.Point(0, 0)
        Me.BunifuCustomLabel3.Name = "BunifuCustomLabel3"
        Me.BunifuCustomLabel3.Size = New System.Drawing.Size(225, 20)
        Me.BunifuCustomLabel3.TabIndex = 6
        Me.BunifuCustomLabel3.Text = "Câmbio de usuário"
        Me.BunifuCustomLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeActividade})
        Me.rodape.Location = New System.Drawing.Point(0, 198)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(225, 22)
        Me.rodape.TabIndex = 6
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel1.Text = "Actividade: "
        '
        'rodapeActividade
        '
        Me.rodapeActividade.Name = "rodapeActividade"
        Me.rodapeActividade.Size = New System.Drawing.Size(35, 17)
        Me.rodapeActividade.Text = "Vazio"
        '
        'frmLoginMudarDeUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(225, 220)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLoginMudarDeUsuario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.imegemUsername, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imagemSenha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BunifuCustomLabel2 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents BunifuCustomLabel1 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents textoUsername As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents BunifuCustomLabel3 As Bunifu.Framework.UI.BunifuCustomLabel
    Friend WithEvents botaoSair As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoEntrar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents selectorMostrar As System.Windows.Forms.CheckBox
    Friend WithEvents textoSenha As System.Windows.Forms.TextBox
    Friend WithEvents BunifuSeparator1 As Bunifu.Framework.UI.BunifuSeparator
    Friend WithEvents imegemUsername As System.Windows.Forms.PictureBox
    Friend WithEvents imagemSenha As System.Windows.Forms.PictureBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeActividade As System.Windows.Forms.ToolStripStatusLabel
End Class
