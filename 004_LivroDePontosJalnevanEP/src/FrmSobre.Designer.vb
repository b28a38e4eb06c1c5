<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSobre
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
        Me.legendaVersao = New System.Windows.Forms.Label()
        Me.botaoFechar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "SISTEMA INTEGRADO DE GESTÃO EMPRESARIAL"
        '
        'legendaVersao
        '
        Me.legendaVersao.AutoSize = True
        Me.legendaVersao.Location = New System.Drawing.Point(12, 40)
        Me.legendaVersao.Name = "legendaVersao"
        Me.legendaVersao.Text = "VERSÃO"
        '
        'botaoFechar
        '
        Me.botaoFechar.Location = New System.Drawing.Point(222, 70)
        Me.botaoFechar.Name = "botaoFechar"
        Me.botaoFechar.Size = New System.Drawing.Size(80, 28)
        Me.botaoFechar.TabIndex = 0
        Me.botaoFechar.Text = "Fechar"
        '
        'FrmSobre
        '
        Me.AcceptButton = Me.botaoFechar
        Me.ClientSize = New System.Drawing.Size(314, 110)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.legendaVersao)
        Me.Controls.Add(Me.botaoFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSobre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sobre"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents legendaVersao As System.Windows.Forms.Label
    Friend WithEvents botaoFechar As System.Windows.Forms.Button
End Class
