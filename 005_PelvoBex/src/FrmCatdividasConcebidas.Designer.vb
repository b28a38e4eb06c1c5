<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCatdividasConcebidas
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
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.legendatextoCodigo = New System.Windows.Forms.Label()
        Me.textoCodigo = New System.Windows.Forms.TextBox()
        Me.legendatextoDesignacao = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesignacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoAdicionar)
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Controls.Add(Me.legendatextoCodigo)
        Me.painelTopo.Controls.Add(Me.textoCodigo)
        Me.painelTopo.Controls.Add(Me.legendatextoDesignacao)
        Me.painelTopo.Controls.Add(Me.textoDesignacao)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 110)
        Me.painelTopo.TabIndex = 0
        'legendatextoCodigo
        Me.legendatextoCodigo.AutoSize = True
        Me.legendatextoCodigo.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoCodigo.Name = "legendatextoCodigo"
        Me.legendatextoCodigo.Text = "Código:"
        'textoCodigo
        Me.textoCodigo.Location = New System.Drawing.Point(170, 12)
        Me.textoCodigo.Name = "textoCodigo"
        Me.textoCodigo.Size = New System.Drawing.Size(320, 22)
        Me.textoCodigo.TabIndex = 1
        'legendatextoDesignacao
        Me.legendatextoDesignacao.AutoSize = True
        Me.legendatextoDesignacao.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoDesignacao.Name = "legendatextoDesignacao"
        Me.legendatextoDesignacao.Text = "Designação:"
        'textoDesignacao
        Me.textoDesignacao.Location = New System.Drawing.Point(170, 42)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(320, 22)
        Me.textoDesignacao.TabIndex = 2
        'botaoAdicionar
        Me.botaoAdicionar.Location = New System.Drawing.Point(12, 76)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(150, 26)
        Me.botaoAdicionar.TabIndex = 3
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        'botaoGuardar
        Me.botaoGuardar.Location = New System.Drawing.Point(172, 76)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 4
        Me.botaoGuardar.Text = "Guardar"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        'botaoExcluir
        Me.botaoExcluir.Location = New System.Drawing.Point(332, 76)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 5
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        'tabela
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaDesignacao})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 110)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 260)
        Me.tabela.TabIndex = 6
        'colunaCodigo
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 100
        'colunaDesignacao
        Me.colunaDesignacao.HeaderText = "Designação"
        Me.colunaDesignacao.Name = "colunaDesignacao"
        Me.colunaDesignacao.ReadOnly = True
        Me.colunaDesignacao.Width = 300
        'FrmCatdividasConcebidas
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 390)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Categorias de dívidas concedidas"
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "FrmCatdividasConcebidas"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents legendatextoCodigo As System.Windows.Forms.Label
    Friend WithEvents textoCodigo As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesignacao As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
