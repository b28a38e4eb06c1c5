<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02SuperCategoriaProdutoN3
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.selectorEspiracao = New System.Windows.Forms.CheckBox()
        Me.legendaNenhumaCategoria = New System.Windows.Forms.Label()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSuperCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.Text = "Nome da super categoria:"
        Me.textoDesignacao.Location = New System.Drawing.Point(12, 38)
        Me.textoDesignacao.Size = New System.Drawing.Size(440, 23)
        Me.selectorEspiracao.Location = New System.Drawing.Point(12, 70)
        Me.selectorEspiracao.Size = New System.Drawing.Size(250, 22)
        Me.selectorEspiracao.Text = "Os produtos desta categoria expiram"
        Me.legendaNenhumaCategoria.ForeColor = System.Drawing.Color.Red
        Me.legendaNenhumaCategoria.Location = New System.Drawing.Point(270, 72)
        Me.legendaNenhumaCategoria.Size = New System.Drawing.Size(182, 20)
        Me.legendaNenhumaCategoria.Text = "Esta categoria já existe!"
        Me.legendaNenhumaCategoria.Visible = False
        Me.botaoGravar.Location = New System.Drawing.Point(246, 104)
        Me.botaoGravar.Size = New System.Drawing.Size(100, 30)
        Me.botaoGravar.Text = "Gravar"
        Me.botaoCancelar.Location = New System.Drawing.Point(352, 104)
        Me.botaoCancelar.Size = New System.Drawing.Size(100, 30)
        Me.botaoCancelar.Text = "Cancelar"
        Me.rodapeStringDeConexao.Text = "Vazio"
        Me.rodapeCodigoSuperCategoria.Text = "Novo"
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeStringDeConexao, Me.rodapeCodigoSuperCategoria})
        Me.rodape.Visible = False
        Me.ClientSize = New System.Drawing.Size(464, 170)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.textoDesignacao, Me.selectorEspiracao, Me.legendaNenhumaCategoria, Me.botaoGravar, Me.botaoCancelar, Me.rodape})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Super categoria de produtos"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents selectorEspiracao As System.Windows.Forms.CheckBox
    Friend WithEvents legendaNenhumaCategoria As System.Windows.Forms.Label
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeCodigoSuperCategoria As System.Windows.Forms.ToolStripStatusLabel
End Class
