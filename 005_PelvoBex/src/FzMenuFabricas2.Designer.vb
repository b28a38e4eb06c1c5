<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzMenuFabricas2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesignacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSubConta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaObservacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoAdicionar)
        Me.painelTopo.Controls.Add(Me.botaoEditar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Location = New System.Drawing.Point(12, 12)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(150, 26)
        Me.botaoAdicionar.TabIndex = 1
        Me.botaoAdicionar.Text = "Nova fábrica"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'botaoEditar
        '
        Me.botaoEditar.Location = New System.Drawing.Point(172, 12)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(150, 26)
        Me.botaoEditar.TabIndex = 2
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(332, 12)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 3
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 50)
        Me.painelTopo.TabIndex = 0
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaDesignacao, Me.colunaProduto, Me.colunaSubConta, Me.colunaObservacao})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 50)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 300)
        Me.tabela.TabIndex = 4
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 120
        '
        'colunaDesignacao
        '
        Me.colunaDesignacao.HeaderText = "Fábrica"
        Me.colunaDesignacao.Name = "colunaDesignacao"
        Me.colunaDesignacao.ReadOnly = True
        Me.colunaDesignacao.Width = 120
        '
        'colunaProduto
        '
        Me.colunaProduto.HeaderText = "Produto"
        Me.colunaProduto.Name = "colunaProduto"
        Me.colunaProduto.ReadOnly = True
        Me.colunaProduto.Width = 120
        '
        'colunaSubConta
        '
        Me.colunaSubConta.HeaderText = "Sub-conta"
        Me.colunaSubConta.Name = "colunaSubConta"
        Me.colunaSubConta.ReadOnly = True
        Me.colunaSubConta.Width = 120
        '
        'colunaObservacao
        '
        Me.colunaObservacao.HeaderText = "Observação"
        Me.colunaObservacao.Name = "colunaObservacao"
        Me.colunaObservacao.ReadOnly = True
        Me.colunaObservacao.Width = 120
        '
        'FzMenuFabricas2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "FzMenuFabricas2"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesignacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaProduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSubConta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaObservacao As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
