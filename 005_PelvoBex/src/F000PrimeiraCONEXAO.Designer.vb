<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000PrimeiraCONEXAO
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoServidor = New System.Windows.Forms.TextBox()
        Me.botaoProcurar = New System.Windows.Forms.Button()
        Me.botaoLigar = New System.Windows.Forms.Button()
        Me.botaoSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(460, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "A pasta de dados não foi encontrada." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Indique a pasta do servidor (a que contém Dados/Bancos):"
        '
        'textoServidor
        '
        Me.textoServidor.Location = New System.Drawing.Point(12, 58)
        Me.textoServidor.Name = "textoServidor"
        Me.textoServidor.Size = New System.Drawing.Size(370, 20)
        Me.textoServidor.TabIndex = 1
        '
        'botaoProcurar
        '
        Me.botaoProcurar.Location = New System.Drawing.Point(388, 56)
        Me.botaoProcurar.Name = "botaoProcurar"
        Me.botaoProcurar.Size = New System.Drawing.Size(84, 24)
        Me.botaoProcurar.TabIndex = 2
        Me.botaoProcurar.Text = "Procurar"
        '
        'botaoLigar
        '
        Me.botaoLigar.Location = New System.Drawing.Point(298, 96)
        Me.botaoLigar.Name = "botaoLigar"
        Me.botaoLigar.Size = New System.Drawing.Size(84, 28)
        Me.botaoLigar.TabIndex = 3
        Me.botaoLigar.Text = "Ligar"
        '
        'botaoSair
        '
        Me.botaoSair.Location = New System.Drawing.Point(388, 96)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(84, 28)
        Me.botaoSair.TabIndex = 4
        Me.botaoSair.Text = "Sair"
        '
        'F000PrimeiraCONEXAO
        '
        Me.AcceptButton = Me.botaoLigar
        Me.ClientSize = New System.Drawing.Size(484, 136)
        Me.Controls.Add(Me.botaoSair)
        Me.Controls.Add(Me.botaoLigar)
        Me.Controls.Add(Me.botaoProcurar)
        Me.Controls.Add(Me.textoServidor)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F000PrimeiraCONEXAO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Primeira conexão"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoServidor As System.Windows.Forms.TextBox
    Friend WithEvents botaoProcurar As System.Windows.Forms.Button
    Friend WithEvents botaoLigar As System.Windows.Forms.Button
    Friend WithEvents botaoSair As System.Windows.Forms.Button
End Class
