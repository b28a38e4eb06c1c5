<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm02MenuDocumentosRH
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
        Me.painelCentral = New System.Windows.Forms.Panel()
        Me.botaoMapaDeFuncionarios = New System.Windows.Forms.Button()
        Me.botaoMapaDeCandidatos = New System.Windows.Forms.Button()
        Me.botaoResumoMensal = New System.Windows.Forms.Button()
        Me.botaoCargaHoraria = New System.Windows.Forms.Button()
        Me.botaoResumoDiario = New System.Windows.Forms.Button()
        Me.botaoDemonstracaoSalarial = New System.Windows.Forms.Button()
        Me.painelCentral.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelCentral
        '
        Me.painelCentral.Controls.Add(Me.botaoDemonstracaoSalarial)
        Me.painelCentral.Controls.Add(Me.botaoResumoDiario)
        Me.painelCentral.Controls.Add(Me.botaoCargaHoraria)
        Me.painelCentral.Controls.Add(Me.botaoResumoMensal)
        Me.painelCentral.Controls.Add(Me.botaoMapaDeCandidatos)
        Me.painelCentral.Controls.Add(Me.botaoMapaDeFuncionarios)
        Me.painelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelCentral.Size = New System.Drawing.Size(900, 300)
        Me.painelCentral.Name = "painelCentral"
        Me.painelCentral.TabIndex = 1
        '
        'botaoMapaDeFuncionarios
        '
        Me.botaoMapaDeFuncionarios.Location = New System.Drawing.Point(20, 15)
        Me.botaoMapaDeFuncionarios.Size = New System.Drawing.Size(300, 26)
        Me.botaoMapaDeFuncionarios.Text = "Mapa de funcionários"
        Me.botaoMapaDeFuncionarios.UseVisualStyleBackColor = True
        Me.botaoMapaDeFuncionarios.Name = "botaoMapaDeFuncionarios"
        Me.botaoMapaDeFuncionarios.TabIndex = 2
        '
        'botaoMapaDeCandidatos
        '
        Me.botaoMapaDeCandidatos.Location = New System.Drawing.Point(20, 55)
        Me.botaoMapaDeCandidatos.Size = New System.Drawing.Size(300, 26)
        Me.botaoMapaDeCandidatos.Text = "Mapa de candidatos"
        Me.botaoMapaDeCandidatos.UseVisualStyleBackColor = True
        Me.botaoMapaDeCandidatos.Name = "botaoMapaDeCandidatos"
        Me.botaoMapaDeCandidatos.TabIndex = 3
        '
        'botaoResumoMensal
        '
        Me.botaoResumoMensal.Location = New System.Drawing.Point(20, 95)
        Me.botaoResumoMensal.Size = New System.Drawing.Size(300, 26)
        Me.botaoResumoMensal.Text = "Resumo mensal de presenças"
        Me.botaoResumoMensal.UseVisualStyleBackColor = True
        Me.botaoResumoMensal.Name = "botaoResumoMensal"
        Me.botaoResumoMensal.TabIndex = 4
        '
        'botaoCargaHoraria
        '
        Me.botaoCargaHoraria.Location = New System.Drawing.Point(20, 135)
        Me.botaoCargaHoraria.Size = New System.Drawing.Size(300, 26)
        Me.botaoCargaHoraria.Text = "Controlo de carga horária"
        Me.botaoCargaHoraria.UseVisualStyleBackColor = True
        Me.botaoCargaHoraria.Name = "botaoCargaHoraria"
        Me.botaoCargaHoraria.TabIndex = 5
        '
        'botaoResumoDiario
        '
        Me.botaoResumoDiario.Location = New System.Drawing.Point(20, 175)
        Me.botaoResumoDiario.Size = New System.Drawing.Size(300, 26)
        Me.botaoResumoDiario.Text = "Resumo diário de chamada"
        Me.botaoResumoDiario.UseVisualStyleBackColor = True
        Me.botaoResumoDiario.Name = "botaoResumoDiario"
        Me.botaoResumoDiario.TabIndex = 6
        '
        'botaoDemonstracaoSalarial
        '
        Me.botaoDemonstracaoSalarial.Location = New System.Drawing.Point(20, 215)
        Me.botaoDemonstracaoSalarial.Size = New System.Drawing.Size(300, 26)
        Me.botaoDemonstracaoSalarial.Text = "Demonstração do cálculo salarial"
        Me.botaoDemonstracaoSalarial.UseVisualStyleBackColor = True
        Me.botaoDemonstracaoSalarial.Name = "botaoDemonstracaoSalarial"
        Me.botaoDemonstracaoSalarial.TabIndex = 7
        '
        'Frm02MenuDocumentosRH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 300)
        Me.Controls.Add(Me.painelCentral)
        Me.Name = "Frm02MenuDocumentosRH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Documentos de recursos humanos"
        Me.painelCentral.ResumeLayout(False)
        Me.painelCentral.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelCentral As System.Windows.Forms.Panel
    Friend WithEvents botaoMapaDeFuncionarios As System.Windows.Forms.Button
    Friend WithEvents botaoMapaDeCandidatos As System.Windows.Forms.Button
    Friend WithEvents botaoResumoMensal As System.Windows.Forms.Button
    Friend WithEvents botaoCargaHoraria As System.Windows.Forms.Button
    Friend WithEvents botaoResumoDiario As System.Windows.Forms.Button
    Friend WithEvents botaoDemonstracaoSalarial As System.Windows.Forms.Button
End Class
