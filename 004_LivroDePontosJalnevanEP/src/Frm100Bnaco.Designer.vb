<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm100Bnaco
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoCaminhoDoServidor = New System.Windows.Forms.TextBox()
        Me.botaoProcurar = New System.Windows.Forms.Button()
        Me.botaoEntrar = New System.Windows.Forms.Button()
        Me.botaoSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Pasta do servidor (onde estão Dados/Bancos):"
        '
        'textoCaminhoDoServidor
        '
        Me.textoCaminhoDoServidor.Location = New System.Drawing.Point(12, 38)
        Me.textoCaminhoDoServidor.Name = "textoCaminhoDoServidor"
        Me.textoCaminhoDoServidor.Size = New System.Drawing.Size(360, 20)
        Me.textoCaminhoDoServidor.TabIndex = 0
        '
        'botaoProcurar
        '
        Me.botaoProcurar.Location = New System.Drawing.Point(380, 36)
        Me.botaoProcurar.Name = "botaoProcurar"
        Me.botaoProcurar.Size = New System.Drawing.Size(80, 24)
        Me.botaoProcurar.TabIndex = 1
        Me.botaoProcurar.Text = "Procurar"
        '
        'botaoEntrar
        '
        Me.botaoEntrar.Location = New System.Drawing.Point(294, 72)
        Me.botaoEntrar.Name = "botaoEntrar"
        Me.botaoEntrar.Size = New System.Drawing.Size(80, 28)
        Me.botaoEntrar.TabIndex = 2
        Me.botaoEntrar.Text = "Entrar"
        '
        'botaoSair
        '
        Me.botaoSair.Location = New System.Drawing.Point(380, 72)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(80, 28)
        Me.botaoSair.TabIndex = 3
        Me.botaoSair.Text = "Sair"
        '
        'Frm100Bnaco
        '
        Me.AcceptButton = Me.botaoEntrar
        Me.ClientSize = New System.Drawing.Size(474, 112)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textoCaminhoDoServidor)
        Me.Controls.Add(Me.botaoProcurar)
        Me.Controls.Add(Me.botaoEntrar)
        Me.Controls.Add(Me.botaoSair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Frm100Bnaco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN - Ligar ao servidor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoCaminhoDoServidor As System.Windows.Forms.TextBox
    Friend WithEvents botaoProcurar As System.Windows.Forms.Button
    Friend WithEvents botaoEntrar As System.Windows.Forms.Button
    Friend WithEvents botaoSair As System.Windows.Forms.Button
End Class
