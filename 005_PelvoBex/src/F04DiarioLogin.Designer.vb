<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F04DiarioLogin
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
        Me.painelTopo = New System.Windows.Forms.Panel()
        Me.botaoAbrir = New System.Windows.Forms.Button()
        Me.botaoFechar = New System.Windows.Forms.Button()
        Me.legendadataDiario = New System.Windows.Forms.Label()
        Me.dataDiario = New System.Windows.Forms.DateTimePicker()
        Me.legendatextoConta = New System.Windows.Forms.Label()
        Me.textoConta = New System.Windows.Forms.TextBox()
        Me.painelTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoAbrir)
        Me.painelTopo.Controls.Add(Me.botaoFechar)
        Me.painelTopo.Controls.Add(Me.legendadataDiario)
        Me.painelTopo.Controls.Add(Me.dataDiario)
        Me.painelTopo.Controls.Add(Me.legendatextoConta)
        Me.painelTopo.Controls.Add(Me.textoConta)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(560, 104)
        Me.painelTopo.TabIndex = 0
        '
        'legendadataDiario
        '
        Me.legendadataDiario.AutoSize = True
        Me.legendadataDiario.Location = New System.Drawing.Point(12, 15)
        Me.legendadataDiario.Name = "legendadataDiario"
        Me.legendadataDiario.Text = "Dia do diário:"
        '
        'dataDiario
        '
        Me.dataDiario.Location = New System.Drawing.Point(170, 12)
        Me.dataDiario.Name = "dataDiario"
        Me.dataDiario.Size = New System.Drawing.Size(320, 22)
        Me.dataDiario.TabIndex = 1
        '
        'legendatextoConta
        '
        Me.legendatextoConta.AutoSize = True
        Me.legendatextoConta.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoConta.Name = "legendatextoConta"
        Me.legendatextoConta.Text = "Conta (vazio: todas):"
        '
        'textoConta
        '
        Me.textoConta.Location = New System.Drawing.Point(170, 42)
        Me.textoConta.Name = "textoConta"
        Me.textoConta.Size = New System.Drawing.Size(320, 22)
        Me.textoConta.TabIndex = 2
        '
        'botaoAbrir
        '
        Me.botaoAbrir.Location = New System.Drawing.Point(12, 70)
        Me.botaoAbrir.Name = "botaoAbrir"
        Me.botaoAbrir.Size = New System.Drawing.Size(150, 26)
        Me.botaoAbrir.TabIndex = 3
        Me.botaoAbrir.Text = "Abrir o diário"
        Me.botaoAbrir.UseVisualStyleBackColor = True
        '
        'botaoFechar
        '
        Me.botaoFechar.Location = New System.Drawing.Point(172, 70)
        Me.botaoFechar.Name = "botaoFechar"
        Me.botaoFechar.Size = New System.Drawing.Size(150, 26)
        Me.botaoFechar.TabIndex = 4
        Me.botaoFechar.Text = "Fechar"
        Me.botaoFechar.UseVisualStyleBackColor = True
        '
        'F04DiarioLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 170)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "F04DiarioLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Diário"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoAbrir As System.Windows.Forms.Button
    Friend WithEvents botaoFechar As System.Windows.Forms.Button
    Friend WithEvents legendadataDiario As System.Windows.Forms.Label
    Friend WithEvents dataDiario As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendatextoConta As System.Windows.Forms.Label
    Friend WithEvents textoConta As System.Windows.Forms.TextBox
End Class
