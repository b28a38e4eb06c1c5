<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAssinaturaDigitalLiteral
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
        Me.textoNome = New System.Windows.Forms.Label()
        Me.labelAssinatura = New System.Windows.Forms.Label()
        Me.comboAssinatura = New System.Windows.Forms.ComboBox()
        Me.labelEntrada = New System.Windows.Forms.Label()
        Me.textoHoraEntrada = New System.Windows.Forms.DateTimePicker()
        Me.labelSaida = New System.Windows.Forms.Label()
        Me.textoHoraSaida = New System.Windows.Forms.DateTimePicker()
        Me.labelDescricao = New System.Windows.Forms.Label()
        Me.textoDescricao = New System.Windows.Forms.TextBox()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeCodigoPagina = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPagina = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelCentral.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelCentral
        '
        Me.painelCentral.Controls.Add(Me.botaoCancelar)
        Me.painelCentral.Controls.Add(Me.botaoGravar)
        Me.painelCentral.Controls.Add(Me.textoDescricao)
        Me.painelCentral.Controls.Add(Me.labelDescricao)
        Me.painelCentral.Controls.Add(Me.textoHoraSaida)
        Me.painelCentral.Controls.Add(Me.labelSaida)
        Me.painelCentral.Controls.Add(Me.textoHoraEntrada)
        Me.painelCentral.Controls.Add(Me.labelEntrada)
        Me.painelCentral.Controls.Add(Me.comboAssinatura)
        Me.painelCentral.Controls.Add(Me.labelAssinatura)
        Me.painelCentral.Controls.Add(Me.textoNome)
        Me.painelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelCentral.Size = New System.Drawing.Size(900, 228)
        Me.painelCentral.Name = "painelCentral"
        Me.painelCentral.TabIndex = 1
        '
        'textoNome
        '
        Me.textoNome.AutoSize = True
        Me.textoNome.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.textoNome.Location = New System.Drawing.Point(12, 12)
        Me.textoNome.Text = "Vazio"
        Me.textoNome.Name = "textoNome"
        Me.textoNome.TabIndex = 2
        '
        'labelAssinatura
        '
        Me.labelAssinatura.AutoSize = True
        Me.labelAssinatura.Location = New System.Drawing.Point(12, 50)
        Me.labelAssinatura.Text = "Assinatura:"
        Me.labelAssinatura.Name = "labelAssinatura"
        Me.labelAssinatura.TabIndex = 3
        '
        'comboAssinatura
        '
        Me.comboAssinatura.Items.AddRange(New Object() {"Presente", "Faltoso"})
        Me.comboAssinatura.Location = New System.Drawing.Point(110, 46)
        Me.comboAssinatura.Size = New System.Drawing.Size(150, 21)
        Me.comboAssinatura.Name = "comboAssinatura"
        Me.comboAssinatura.TabIndex = 4
        '
        'labelEntrada
        '
        Me.labelEntrada.AutoSize = True
        Me.labelEntrada.Location = New System.Drawing.Point(12, 85)
        Me.labelEntrada.Text = "Entrada:"
        Me.labelEntrada.Name = "labelEntrada"
        Me.labelEntrada.TabIndex = 5
        '
        'textoHoraEntrada
        '
        Me.textoHoraEntrada.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.textoHoraEntrada.ShowUpDown = True
        Me.textoHoraEntrada.Location = New System.Drawing.Point(110, 81)
        Me.textoHoraEntrada.Size = New System.Drawing.Size(90, 20)
        Me.textoHoraEntrada.Name = "textoHoraEntrada"
        Me.textoHoraEntrada.TabIndex = 6
        '
        'labelSaida
        '
        Me.labelSaida.AutoSize = True
        Me.labelSaida.Location = New System.Drawing.Point(12, 120)
        Me.labelSaida.Text = "Saída:"
        Me.labelSaida.Name = "labelSaida"
        Me.labelSaida.TabIndex = 7
        '
        'textoHoraSaida
        '
        Me.textoHoraSaida.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.textoHoraSaida.ShowUpDown = True
        Me.textoHoraSaida.Location = New System.Drawing.Point(110, 116)
        Me.textoHoraSaida.Size = New System.Drawing.Size(90, 20)
        Me.textoHoraSaida.Name = "textoHoraSaida"
        Me.textoHoraSaida.TabIndex = 8
        '
        'labelDescricao
        '
        Me.labelDescricao.AutoSize = True
        Me.labelDescricao.Location = New System.Drawing.Point(12, 155)
        Me.labelDescricao.Text = "Descrição:"
        Me.labelDescricao.Name = "labelDescricao"
        Me.labelDescricao.TabIndex = 9
        '
        'textoDescricao
        '
        Me.textoDescricao.Location = New System.Drawing.Point(110, 151)
        Me.textoDescricao.Size = New System.Drawing.Size(290, 20)
        Me.textoDescricao.Text = "Sem descrição"
        Me.textoDescricao.Name = "textoDescricao"
        Me.textoDescricao.TabIndex = 10
        '
        'botaoGravar
        '
        Me.botaoGravar.Location = New System.Drawing.Point(110, 190)
        Me.botaoGravar.Size = New System.Drawing.Size(110, 26)
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.UseVisualStyleBackColor = True
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.TabIndex = 11
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Location = New System.Drawing.Point(230, 190)
        Me.botaoCancelar.Size = New System.Drawing.Size(110, 26)
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.UseVisualStyleBackColor = True
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.TabIndex = 12
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoFuncionario, Me.rodapeCodigoFuncionario, Me.legendarodapeData, Me.rodapeData, Me.legendarodapeCodigoPagina, Me.rodapeCodigoPagina})
        Me.RODAPE.Text = "StatusStrip1"
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.TabIndex = 13
        '
        'legendarodapeCodigoFuncionario
        '
        Me.legendarodapeCodigoFuncionario.Text = "Funcionário: "
        Me.legendarodapeCodigoFuncionario.Name = "legendarodapeCodigoFuncionario"
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        '
        'legendarodapeData
        '
        Me.legendarodapeData.Text = "Data: "
        Me.legendarodapeData.Name = "legendarodapeData"
        '
        'rodapeData
        '
        Me.rodapeData.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeData.Text = "Vazio"
        Me.rodapeData.Name = "rodapeData"
        '
        'legendarodapeCodigoPagina
        '
        Me.legendarodapeCodigoPagina.Text = "Página: "
        Me.legendarodapeCodigoPagina.Name = "legendarodapeCodigoPagina"
        '
        'rodapeCodigoPagina
        '
        Me.rodapeCodigoPagina.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rodapeCodigoPagina.Text = "Vazio"
        Me.rodapeCodigoPagina.Name = "rodapeCodigoPagina"
        '
        'FrmAssinaturaDigitalLiteral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 250)
        Me.Controls.Add(Me.painelCentral)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrmAssinaturaDigitalLiteral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assinatura do livro de pontos"
        Me.painelCentral.ResumeLayout(False)
        Me.painelCentral.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelCentral As System.Windows.Forms.Panel
    Friend WithEvents textoNome As System.Windows.Forms.Label
    Friend WithEvents labelAssinatura As System.Windows.Forms.Label
    Friend WithEvents comboAssinatura As System.Windows.Forms.ComboBox
    Friend WithEvents labelEntrada As System.Windows.Forms.Label
    Friend WithEvents textoHoraEntrada As System.Windows.Forms.DateTimePicker
    Friend WithEvents labelSaida As System.Windows.Forms.Label
    Friend WithEvents textoHoraSaida As System.Windows.Forms.DateTimePicker
    Friend WithEvents labelDescricao As System.Windows.Forms.Label
    Friend WithEvents textoDescricao As System.Windows.Forms.TextBox
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeCodigoPagina As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPagina As System.Windows.Forms.ToolStripStatusLabel
End Class
