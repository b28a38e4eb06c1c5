<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportaServicosInstrucao22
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
        Me.textoInstrucoes = New System.Windows.Forms.TextBox()
        Me.botaoFechar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'textoInstrucoes
        '
        Me.textoInstrucoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoInstrucoes.Multiline = True
        Me.textoInstrucoes.Name = "textoInstrucoes"
        Me.textoInstrucoes.ReadOnly = True
        Me.textoInstrucoes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textoInstrucoes.TabIndex = 0
        '
        'botaoFechar
        '
        Me.botaoFechar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoFechar.Name = "botaoFechar"
        Me.botaoFechar.Size = New System.Drawing.Size(560, 32)
        Me.botaoFechar.TabIndex = 1
        Me.botaoFechar.Text = "Fechar"
        Me.botaoFechar.UseVisualStyleBackColor = True
        '
        'FrmImportaServicosInstrucao22
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.textoInstrucoes)
        Me.Controls.Add(Me.botaoFechar)
        Me.Name = "FrmImportaServicosInstrucao22"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modelo da planília"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents textoInstrucoes As System.Windows.Forms.TextBox
    Friend WithEvents botaoFechar As System.Windows.Forms.Button
End Class
