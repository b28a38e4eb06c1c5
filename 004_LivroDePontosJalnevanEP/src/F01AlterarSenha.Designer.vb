<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F01AlterarSenha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F01AlterarSenha))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.selectorMostrar = New System.Windows.Forms.CheckBox()
        Me.textoSenhaConfirmacao = New System.Windows.Forms.TextBox()
        Me.textoSenhaNova = New System.Windows.Forms.TextBox()
        Me.textoSenhaActual = New System.Windows.Forms.TextBox()
        Me.legendaValidaSenha = New System.Windows.Forms.Label()
        Me.textoNome = New System.Windows.Forms.Label()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.botaoConfirmarSo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.fotoSenhaConfirmacao = New System.Windows.Forms.PictureBox()
        Me.fotoSenhaNova = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSenhaValida = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSenhaActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.fotoSenhaConfirmacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fotoSenhaNova, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Bom2.png")
        Me.ImageList1.Images.SetKeyName(1, "Error-icon.png")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle =  System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock =  System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(422, 236)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.selectorMostrar)
        Me.GroupBox2.Controls.Add(Me.textoSenhaConfirmacao)
        Me.GroupBox2.Controls.Add(Me.textoSenhaNova)
        Me.GroupBox2.Controls.Add(Me.textoSenhaActual)
        Me.GroupBox2.Controls.Add(Me.legendaValidaSenha)
        Me.GroupBox2.Controls.Add(Me.textoNome)
        Me.GroupBox2.Controls.Add(Me.botaoCancelar)
        Me.GroupBox2.Controls.Add(Me.botaoConfirmarSo)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.fotoSenhaConfirmacao)
        Me.GroupBox2.Controls.Add(Me.fotoSenhaNova)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock =  System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(418, 232)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dados do usuário"
        '
        'selectorMostrar
        '
        Me.selectorMostrar.AutoSize = True
        Me.selectorMostrar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrar.Location = New System.Drawing.Point(366, 49)
        Me.selectorMostrar.Name = "selectorMostrar"
        Me.selectorMostrar.Size = New System.Drawing.Size(44, 20)
        Me.selectorMostrar.TabIndex = 123
        Me.selectorMostrar.Text = "Ver"
        Me.selectorMostrar.UseVisualStyleBackColor = True
        '
        'textoSenhaConfirmacao
        '
        Me.textoSenhaConfirmacao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSenhaConfirmacao.Location = New System.Drawing.Point(123, 111)
        Me.textoSenhaConfirmacao.MaxLength = 30
        Me.textoSenhaConfirmacao.Name = "textoSenhaConfirmacao"
        Me.textoSenhaConfirmacao.Size = New System.Drawing.Size(237, 26)
        Me.textoSenhaConfirmacao.TabIndex = 122
        Me.textoSenhaConfirmacao.UseSystemPasswordChar = true
        '
        'textoSenhaNova
        '
        Me.textoSenhaNova.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSenhaNova.Location = New System.Drawing.Point(123, 80)
        Me.textoSenhaNova.MaxLength = 30
        Me.textoSenhaNova.Name = "textoSenhaNova"
        Me.textoSenhaNova.Size = New System.Drawing.Size(237, 26)
        Me.textoSenhaNova.TabIndex = 121
        Me.textoSenhaNova.UseSystemPasswordChar = true
        '
        'textoSenhaActual
        '
        Me.textoSenhaActual.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSenhaActual.Location = New System.Drawing.Point(123, 49)
        Me.textoSenhaActual.MaxLength = 30
        Me.textoSenhaActual.Name = "textoSenhaActual"
        Me.textoSenhaActual.Size = New System.Drawing.Size(237, 26)
        Me.textoSenhaActual.TabIndex = 0
        Me.textoSenhaActual.UseSystemPasswordChar = true
        '
        'legendaValidaSenha
        '
        Me.legendaValidaSenha.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaSenha.Dock =  System.Windows.Forms.DockStyle.Bottom
        Me.legendaValidaSenha.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaSenha.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaSenha.Location = New System.Drawing.Point(3, 213)
        Me.legendaValidaSenha.Name = "legendaValidaSenha"
        Me.legendaValidaSenha.Size = New System.Drawing.Size(412, 16)
        Me.legendaValidaSenha.TabIndex = 119
        Me.legendaValidaSenha.Text = "Validação"
        Me.legendaValidaSenha.TextAlign =  System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoNome
        '
        Me.textoNome.BackColor = System.Drawing.Color.Transparent
        Me.textoNome.Dock =  System.Windows.Forms.DockStyle.Top
        Me.textoNome.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNome.Location = New System.Drawing.Point(3, 18)
        Me.textoNome.Name = "textoNome"
        Me.textoNome.Size = New System.Drawing.Size(412, 19)
        Me.textoNome.TabIndex = 118
        Me.textoNome.Text = "Nome do utilizador"
        Me.textoNome.TextAlign =  System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Cursor =  System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar.FlatStyle =  System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelar.Image = CType(resources.GetObject("botaoCancelar.Image"), System.Drawing.Image)
        Me.botaoCancelar.Location = New System.Drawing.Point(123, 159)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(109, 36)
        Me.botaoCancelar.TabIndex = 117
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.TextAlign =  System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar.TextImageRelation =  System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'botaoConfirmarSo
        '
        Me.botaoConfirmarSo.Cursor =  System.Windows.Forms.Cursors.Hand
        Me.botaoConfirmarSo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoConfirmarSo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoConfirmarSo.FlatStyle =  System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfirmarSo.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoConfirmarSo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoConfirmarSo.Image = CType(resources.GetObject("botaoConfirmarSo.Image"), System.Drawing.Image)
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(251, 159)
        Me.botaoConfirmarSo.Name = "botaoConfirmarSo"
        Me.botaoConfirmarSo.Size = New System.Drawing.Size(109, 36)
        Me.botaoConfirmarSo.TabIndex = 116
        Me.botaoConfirmarSo.Text = "Confirmar"
        Me.botaoConfirmarSo.TextAlign =  System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConfirmarSo.TextImageRelation =  System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoConfirmarSo.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 26)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Confirmar:"
        Me.Label3.TextAlign =  System.Drawing.ContentAlignment.MiddleRight
        '
        'fotoSenhaConfirmacao
        '
        Me.fotoSenhaConfirmacao.Location = New System.Drawing.Point(366, 111)
        Me.fotoSenhaConfirmacao.Name = "fotoSenhaConfirmacao"
        Me.fotoSenhaConfirmacao.Size = New System.Drawing.Size(29, 26)
        Me.fotoSenhaConfirmacao.SizeMode =  System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fotoSenhaConfirmacao.TabIndex = 21
        Me.fotoSenhaConfirmacao.TabStop = False
        '
        'fotoSenhaNova
        '
        Me.fotoSenhaNova.Location = New System.Drawing.Point(367, 80)
        Me.fotoSenhaNova.Name = "fotoSenhaNova"
        Me.fotoSenhaNova.Size = New System.Drawing.Size(29, 26)
        Me.fotoSenhaNova.SizeMode =  System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fotoSenhaNova.TabIndex = 20
        Me.fotoSenhaNova.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 26)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Nova senha:"
        Me.Label2.TextAlign =  System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 26)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Senha actual:"
        Me.Label1.TextAlign =  System.Drawing.ContentAlignment.MiddleRight
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel3, Me.rodapeSenhaValida, Me.ToolStripStatusLabel2, Me.rodapeSenhaActual})
        Me.rodape.Location = New System.Drawing.Point(0, 213)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(422, 23)
        Me.rodape.TabIndex = 25
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(73, 18)
        Me.ToolStripStatusLabel1.Text = "Funcionário:"
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(38, 18)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(85, 18)
        Me.ToolStripStatusLabel3.Text = "  Senha válida: "
        '
        'rodapeSenhaValida
        '
        Me.rodapeSenhaValida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSenhaValida.Name = "rodapeSenhaValida"
        Me.rodapeSenhaValida.Size = New System.Drawing.Size(36, 18)
        Me.rodapeSenhaValida.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(80, 18)
        Me.ToolStripStatusLabel2.Text = "Senha actual: "
        '
        'rodapeSenhaActual
        '
        Me.rodapeSenhaActual.Name = "rodapeSenhaActual"
        Me.rodapeSenhaActual.Size = New System.Drawing.Size(34, 18)
        Me.rodapeSenhaActual.Text = "Vazio"
        '
        'F01AlterarSenha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode =  System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 236)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle =  System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "F01AlterarSenha"
        Me.ShowInTaskbar = False
        Me.StartPosition =  System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterando a senha do funcionário"
        Me.Panel2.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        CType(Me.fotoSenhaConfirmacao,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.fotoSenhaNova,System.ComponentModel.ISupportInitialize).EndInit
        Me.rodape.ResumeLayout(false)
        Me.rodape.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents fotoSenhaConfirmacao As System.Windows.Forms.PictureBox
    Friend WithEvents fotoSenhaNova As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSenhaValida As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoConfirmarSo As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents textoNome As System.Windows.Forms.Label
    Friend WithEvents legendaValidaSenha As System.Windows.Forms.Label
    Friend WithEvents textoSenhaActual As System.Windows.Forms.TextBox
    Friend WithEvents textoSenhaConfirmacao As System.Windows.Forms.TextBox
    Friend WithEvents textoSenhaNova As System.Windows.Forms.TextBox
    Friend WithEvents selectorMostrar As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSenhaActual As System.Windows.Forms.ToolStripStatusLabel
End Class
