<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Ferias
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
        Me.colunaSuspensas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaComentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaFim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabela = New System.Windows.Forms.DataGridView()
        Me.painelCentral = New System.Windows.Forms.Panel()
        Me.labelInicio = New System.Windows.Forms.Label()
        Me.textoInicio = New System.Windows.Forms.DateTimePicker()
        Me.labelFim = New System.Windows.Forms.Label()
        Me.textoFim = New System.Windows.Forms.DateTimePicker()
        Me.labelComentario = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.TextBox()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.botaoSuspender = New System.Windows.Forms.Button()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.painelCentral.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'colunaSuspensas
        '
        Me.colunaSuspensas.HeaderText = "Suspensas"
        Me.colunaSuspensas.Name = "colunaSuspensas"
        '
        'colunaComentario
        '
        Me.colunaComentario.HeaderText = "Comentário"
        Me.colunaComentario.Name = "colunaComentario"
        '
        'colunaFim
        '
        Me.colunaFim.HeaderText = "Fim"
        Me.colunaFim.Name = "colunaFim"
        '
        'colunaInicio
        '
        Me.colunaInicio.HeaderText = "Início"
        Me.colunaInicio.Name = "colunaInicio"
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabela.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaInicio, Me.colunaFim, Me.colunaComentario, Me.colunaSuspensas})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.MultiSelect = False
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Name = "tabela"
        Me.tabela.TabIndex = 1
        '
        'painelCentral
        '
        Me.painelCentral.Controls.Add(Me.botaoSuspender)
        Me.painelCentral.Controls.Add(Me.botaoGuardar)
        Me.painelCentral.Controls.Add(Me.botaoAdicionar)
        Me.painelCentral.Controls.Add(Me.textoComentario)
        Me.painelCentral.Controls.Add(Me.labelComentario)
        Me.painelCentral.Controls.Add(Me.textoFim)
        Me.painelCentral.Controls.Add(Me.labelFim)
        Me.painelCentral.Controls.Add(Me.textoInicio)
        Me.painelCentral.Controls.Add(Me.labelInicio)
        Me.painelCentral.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.painelCentral.Size = New System.Drawing.Size(900, 110)
        Me.painelCentral.Name = "painelCentral"
        Me.painelCentral.TabIndex = 2
        '
        'labelInicio
        '
        Me.labelInicio.AutoSize = True
        Me.labelInicio.Location = New System.Drawing.Point(12, 12)
        Me.labelInicio.Text = "Início:"
        Me.labelInicio.Name = "labelInicio"
        Me.labelInicio.TabIndex = 3
        '
        'textoInicio
        '
        Me.textoInicio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.textoInicio.Location = New System.Drawing.Point(100, 9)
        Me.textoInicio.Size = New System.Drawing.Size(110, 20)
        Me.textoInicio.Name = "textoInicio"
        Me.textoInicio.TabIndex = 4
        '
        'labelFim
        '
        Me.labelFim.AutoSize = True
        Me.labelFim.Location = New System.Drawing.Point(225, 12)
        Me.labelFim.Text = "Fim:"
        Me.labelFim.Name = "labelFim"
        Me.labelFim.TabIndex = 5
        '
        'textoFim
        '
        Me.textoFim.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.textoFim.Location = New System.Drawing.Point(265, 9)
        Me.textoFim.Size = New System.Drawing.Size(110, 20)
        Me.textoFim.Name = "textoFim"
        Me.textoFim.TabIndex = 6
        '
        'labelComentario
        '
        Me.labelComentario.AutoSize = True
        Me.labelComentario.Location = New System.Drawing.Point(12, 42)
        Me.labelComentario.Text = "Comentário:"
        Me.labelComentario.Name = "labelComentario"
        Me.labelComentario.TabIndex = 7
        '
        'textoComentario
        '
        Me.textoComentario.Location = New System.Drawing.Point(100, 39)
        Me.textoComentario.Size = New System.Drawing.Size(495, 20)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.TabIndex = 8
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Location = New System.Drawing.Point(100, 72)
        Me.botaoAdicionar.Size = New System.Drawing.Size(110, 26)
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.TabIndex = 9
        '
        'botaoGuardar
        '
        Me.botaoGuardar.Location = New System.Drawing.Point(220, 72)
        Me.botaoGuardar.Size = New System.Drawing.Size(110, 26)
        Me.botaoGuardar.Text = "Guardar"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.TabIndex = 10
        '
        'botaoSuspender
        '
        Me.botaoSuspender.Location = New System.Drawing.Point(340, 72)
        Me.botaoSuspender.Size = New System.Drawing.Size(110, 26)
        Me.botaoSuspender.Text = "Suspender"
        Me.botaoSuspender.UseVisualStyleBackColor = True
        Me.botaoSuspender.Name = "botaoSuspender"
        Me.botaoSuspender.TabIndex = 11
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoFuncionario, Me.rodapeCodigoFuncionario})
        Me.RODAPE.Text = "StatusStrip1"
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.TabIndex = 12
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
        'F_Ferias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelCentral)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "F_Ferias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plano de férias do funcionário"
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.painelCentral.ResumeLayout(False)
        Me.painelCentral.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents colunaSuspensas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaComentario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaFim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabela As System.Windows.Forms.DataGridView
    Friend WithEvents painelCentral As System.Windows.Forms.Panel
    Friend WithEvents labelInicio As System.Windows.Forms.Label
    Friend WithEvents textoInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents labelFim As System.Windows.Forms.Label
    Friend WithEvents textoFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents labelComentario As System.Windows.Forms.Label
    Friend WithEvents textoComentario As System.Windows.Forms.TextBox
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents botaoSuspender As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
End Class
