<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz02MenuAnoEconomico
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
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.tabela = New System.Windows.Forms.DataGridView()
        Me.colunaAno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesignacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPadrao = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoNovo)
        Me.painelTopo.Controls.Add(Me.botaoEditar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 44)
        Me.painelTopo.TabIndex = 0
        '
        'botaoNovo
        '
        Me.botaoNovo.Location = New System.Drawing.Point(12, 9)
        Me.botaoNovo.Name = "botaoNovo"
        Me.botaoNovo.Size = New System.Drawing.Size(150, 26)
        Me.botaoNovo.TabIndex = 1
        Me.botaoNovo.Text = "Novo ano"
        Me.botaoNovo.UseVisualStyleBackColor = True
        '
        'botaoEditar
        '
        Me.botaoEditar.Location = New System.Drawing.Point(172, 9)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(150, 26)
        Me.botaoEditar.TabIndex = 2
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaAno, Me.colunaDesignacao, Me.colunaPadrao})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.RowHeadersVisible = False
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.TabIndex = 3
        '
        'colunas
        '
        Me.colunaAno.HeaderText = "ANO"
        Me.colunaAno.Name = "colunaAno"
        Me.colunaDesignacao.HeaderText = "DESIGNAÇÃO"
        Me.colunaDesignacao.Name = "colunaDesignacao"
        Me.colunaPadrao.HeaderText = "PADRÃO"
        Me.colunaPadrao.Name = "colunaPadrao"
        '
        'Fz02MenuAnoEconomico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Name = "Fz02MenuAnoEconomico"
        Me.Size = New System.Drawing.Size(820, 480)
        Me.painelTopo.ResumeLayout(False)
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoNovo As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents tabela As System.Windows.Forms.DataGridView
    Friend WithEvents colunaAno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesignacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPadrao As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
