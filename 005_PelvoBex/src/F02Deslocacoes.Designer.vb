<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02Deslocacoes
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
        Me.colunaComentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaQuantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabela = New System.Windows.Forms.DataGridView()
        Me.painelCentral = New System.Windows.Forms.Panel()
        Me.labelData = New System.Windows.Forms.Label()
        Me.textoData = New System.Windows.Forms.DateTimePicker()
        Me.labelCategoria = New System.Windows.Forms.Label()
        Me.comboCategoria = New System.Windows.Forms.ComboBox()
        Me.labelQuantidade = New System.Windows.Forms.Label()
        Me.textoQuantidade = New System.Windows.Forms.NumericUpDown()
        Me.labelComentario = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.TextBox()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.painelCentral.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'colunaComentario
        '
        Me.colunaComentario.HeaderText = "Comentário"
        Me.colunaComentario.Name = "colunaComentario"
        '
        'colunaQuantidade
        '
        Me.colunaQuantidade.HeaderText = "Quantidade"
        Me.colunaQuantidade.Name = "colunaQuantidade"
        '
        'colunaCategoria
        '
        Me.colunaCategoria.HeaderText = "Categoria"
        Me.colunaCategoria.Name = "colunaCategoria"
        '
        'colunaData
        '
        Me.colunaData.HeaderText = "Data"
        Me.colunaData.Name = "colunaData"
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
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaData, Me.colunaCategoria, Me.colunaQuantidade, Me.colunaComentario})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.MultiSelect = False
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Name = "tabela"
        Me.tabela.TabIndex = 1
        '
        'painelCentral
        '
        Me.painelCentral.Controls.Add(Me.botaoExcluir)
        Me.painelCentral.Controls.Add(Me.botaoAdicionar)
        Me.painelCentral.Controls.Add(Me.textoComentario)
        Me.painelCentral.Controls.Add(Me.labelComentario)
        Me.painelCentral.Controls.Add(Me.textoQuantidade)
        Me.painelCentral.Controls.Add(Me.labelQuantidade)
        Me.painelCentral.Controls.Add(Me.comboCategoria)
        Me.painelCentral.Controls.Add(Me.labelCategoria)
        Me.painelCentral.Controls.Add(Me.textoData)
        Me.painelCentral.Controls.Add(Me.labelData)
        Me.painelCentral.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.painelCentral.Size = New System.Drawing.Size(900, 110)
        Me.painelCentral.Name = "painelCentral"
        Me.painelCentral.TabIndex = 2
        '
        'labelData
        '
        Me.labelData.AutoSize = True
        Me.labelData.Location = New System.Drawing.Point(12, 12)
        Me.labelData.Text = "Data:"
        Me.labelData.Name = "labelData"
        Me.labelData.TabIndex = 3
        '
        'textoData
        '
        Me.textoData.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.textoData.Location = New System.Drawing.Point(100, 9)
        Me.textoData.Size = New System.Drawing.Size(110, 20)
        Me.textoData.Name = "textoData"
        Me.textoData.TabIndex = 4
        '
        'labelCategoria
        '
        Me.labelCategoria.AutoSize = True
        Me.labelCategoria.Location = New System.Drawing.Point(225, 12)
        Me.labelCategoria.Text = "Categoria:"
        Me.labelCategoria.Name = "labelCategoria"
        Me.labelCategoria.TabIndex = 5
        '
        'comboCategoria
        '
        Me.comboCategoria.Location = New System.Drawing.Point(290, 9)
        Me.comboCategoria.Size = New System.Drawing.Size(160, 21)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.TabIndex = 6
        '
        'labelQuantidade
        '
        Me.labelQuantidade.AutoSize = True
        Me.labelQuantidade.Location = New System.Drawing.Point(465, 12)
        Me.labelQuantidade.Text = "Quantidade:"
        Me.labelQuantidade.Name = "labelQuantidade"
        Me.labelQuantidade.TabIndex = 7
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Location = New System.Drawing.Point(535, 9)
        Me.textoQuantidade.Size = New System.Drawing.Size(60, 20)
        Me.textoQuantidade.Minimum = 1
        Me.textoQuantidade.Value = 1
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.TabIndex = 8
        '
        'labelComentario
        '
        Me.labelComentario.AutoSize = True
        Me.labelComentario.Location = New System.Drawing.Point(12, 42)
        Me.labelComentario.Text = "Comentário:"
        Me.labelComentario.Name = "labelComentario"
        Me.labelComentario.TabIndex = 9
        '
        'textoComentario
        '
        Me.textoComentario.Location = New System.Drawing.Point(100, 39)
        Me.textoComentario.Size = New System.Drawing.Size(495, 20)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.TabIndex = 10
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Location = New System.Drawing.Point(100, 72)
        Me.botaoAdicionar.Size = New System.Drawing.Size(110, 26)
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.TabIndex = 11
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(220, 72)
        Me.botaoExcluir.Size = New System.Drawing.Size(110, 26)
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.TabIndex = 12
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoFuncionario, Me.rodapeCodigoFuncionario})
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
        'F02Deslocacoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelCentral)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "F02Deslocacoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deslocações do funcionário"
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.painelCentral.ResumeLayout(False)
        Me.painelCentral.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents colunaComentario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaQuantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabela As System.Windows.Forms.DataGridView
    Friend WithEvents painelCentral As System.Windows.Forms.Panel
    Friend WithEvents labelData As System.Windows.Forms.Label
    Friend WithEvents textoData As System.Windows.Forms.DateTimePicker
    Friend WithEvents labelCategoria As System.Windows.Forms.Label
    Friend WithEvents comboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents labelQuantidade As System.Windows.Forms.Label
    Friend WithEvents textoQuantidade As System.Windows.Forms.NumericUpDown
    Friend WithEvents labelComentario As System.Windows.Forms.Label
    Friend WithEvents textoComentario As System.Windows.Forms.TextBox
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
End Class
