<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuDeslocacoes22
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
        Me.colunaValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesignacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabela = New System.Windows.Forms.DataGridView()
        Me.painelCentral = New System.Windows.Forms.Panel()
        Me.labelDesignacao = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.labelValor = New System.Windows.Forms.Label()
        Me.textoValor = New System.Windows.Forms.TextBox()
        Me.labelComentario = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.TextBox()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.painelCentral.SuspendLayout()
        Me.SuspendLayout()
        '
        'colunaComentario
        '
        Me.colunaComentario.HeaderText = "Comentário"
        Me.colunaComentario.Name = "colunaComentario"
        '
        'colunaValor
        '
        Me.colunaValor.HeaderText = "Valor por deslocação"
        Me.colunaValor.Name = "colunaValor"
        '
        'colunaDesignacao
        '
        Me.colunaDesignacao.HeaderText = "Designação"
        Me.colunaDesignacao.Name = "colunaDesignacao"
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
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaDesignacao, Me.colunaValor, Me.colunaComentario})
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
        Me.painelCentral.Controls.Add(Me.botaoGuardar)
        Me.painelCentral.Controls.Add(Me.botaoAdicionar)
        Me.painelCentral.Controls.Add(Me.textoComentario)
        Me.painelCentral.Controls.Add(Me.labelComentario)
        Me.painelCentral.Controls.Add(Me.textoValor)
        Me.painelCentral.Controls.Add(Me.labelValor)
        Me.painelCentral.Controls.Add(Me.textoDesignacao)
        Me.painelCentral.Controls.Add(Me.labelDesignacao)
        Me.painelCentral.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.painelCentral.Size = New System.Drawing.Size(900, 110)
        Me.painelCentral.Name = "painelCentral"
        Me.painelCentral.TabIndex = 2
        '
        'labelDesignacao
        '
        Me.labelDesignacao.AutoSize = True
        Me.labelDesignacao.Location = New System.Drawing.Point(12, 12)
        Me.labelDesignacao.Text = "Designação:"
        Me.labelDesignacao.Name = "labelDesignacao"
        Me.labelDesignacao.TabIndex = 3
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Location = New System.Drawing.Point(100, 9)
        Me.textoDesignacao.Size = New System.Drawing.Size(250, 20)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.TabIndex = 4
        '
        'labelValor
        '
        Me.labelValor.AutoSize = True
        Me.labelValor.Location = New System.Drawing.Point(370, 12)
        Me.labelValor.Text = "Valor:"
        Me.labelValor.Name = "labelValor"
        Me.labelValor.TabIndex = 5
        '
        'textoValor
        '
        Me.textoValor.Location = New System.Drawing.Point(420, 9)
        Me.textoValor.Size = New System.Drawing.Size(100, 20)
        Me.textoValor.Text = "0"
        Me.textoValor.Name = "textoValor"
        Me.textoValor.TabIndex = 6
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
        Me.textoComentario.Size = New System.Drawing.Size(420, 20)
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
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(340, 72)
        Me.botaoExcluir.Size = New System.Drawing.Size(110, 26)
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.TabIndex = 11
        '
        'FrmMenuDeslocacoes22
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelCentral)
        Me.Name = "FrmMenuDeslocacoes22"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Categorias de deslocação"
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.painelCentral.ResumeLayout(False)
        Me.painelCentral.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents colunaComentario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesignacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabela As System.Windows.Forms.DataGridView
    Friend WithEvents painelCentral As System.Windows.Forms.Panel
    Friend WithEvents labelDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents labelValor As System.Windows.Forms.Label
    Friend WithEvents textoValor As System.Windows.Forms.TextBox
    Friend WithEvents labelComentario As System.Windows.Forms.Label
    Friend WithEvents textoComentario As System.Windows.Forms.TextBox
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
End Class
