<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCategoriaIntervalo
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
        Me.legendatextoDesignacao = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.legendatextoMinimo = New System.Windows.Forms.Label()
        Me.textoMinimo = New System.Windows.Forms.TextBox()
        Me.legendatextoMaximo = New System.Windows.Forms.Label()
        Me.textoMaximo = New System.Windows.Forms.TextBox()
        Me.legendaselectorDescontavel = New System.Windows.Forms.Label()
        Me.selectorDescontavel = New System.Windows.Forms.CheckBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesignacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaMinimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaMaximo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDescontavel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoAdicionar)
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Controls.Add(Me.legendatextoDesignacao)
        Me.painelTopo.Controls.Add(Me.textoDesignacao)
        Me.painelTopo.Controls.Add(Me.legendatextoMinimo)
        Me.painelTopo.Controls.Add(Me.textoMinimo)
        Me.painelTopo.Controls.Add(Me.legendatextoMaximo)
        Me.painelTopo.Controls.Add(Me.textoMaximo)
        Me.painelTopo.Controls.Add(Me.legendaselectorDescontavel)
        Me.painelTopo.Controls.Add(Me.selectorDescontavel)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(700, 164)
        Me.painelTopo.TabIndex = 0
        '
        'legendatextoDesignacao
        '
        Me.legendatextoDesignacao.AutoSize = True
        Me.legendatextoDesignacao.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoDesignacao.Name = "legendatextoDesignacao"
        Me.legendatextoDesignacao.Text = "Designação:"
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Location = New System.Drawing.Point(170, 12)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(320, 22)
        Me.textoDesignacao.TabIndex = 1
        '
        'legendatextoMinimo
        '
        Me.legendatextoMinimo.AutoSize = True
        Me.legendatextoMinimo.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoMinimo.Name = "legendatextoMinimo"
        Me.legendatextoMinimo.Text = "Tempo mínimo (min):"
        '
        'textoMinimo
        '
        Me.textoMinimo.Location = New System.Drawing.Point(170, 42)
        Me.textoMinimo.Name = "textoMinimo"
        Me.textoMinimo.Size = New System.Drawing.Size(320, 22)
        Me.textoMinimo.TabIndex = 2
        '
        'legendatextoMaximo
        '
        Me.legendatextoMaximo.AutoSize = True
        Me.legendatextoMaximo.Location = New System.Drawing.Point(12, 75)
        Me.legendatextoMaximo.Name = "legendatextoMaximo"
        Me.legendatextoMaximo.Text = "Tempo máximo (min):"
        '
        'textoMaximo
        '
        Me.textoMaximo.Location = New System.Drawing.Point(170, 72)
        Me.textoMaximo.Name = "textoMaximo"
        Me.textoMaximo.Size = New System.Drawing.Size(320, 22)
        Me.textoMaximo.TabIndex = 3
        '
        'legendaselectorDescontavel
        '
        Me.legendaselectorDescontavel.AutoSize = True
        Me.legendaselectorDescontavel.Location = New System.Drawing.Point(12, 105)
        Me.legendaselectorDescontavel.Name = "legendaselectorDescontavel"
        Me.legendaselectorDescontavel.Text = "Descontável no salário"
        '
        'selectorDescontavel
        '
        Me.selectorDescontavel.Location = New System.Drawing.Point(170, 102)
        Me.selectorDescontavel.Name = "selectorDescontavel"
        Me.selectorDescontavel.Size = New System.Drawing.Size(320, 22)
        Me.selectorDescontavel.TabIndex = 4
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Location = New System.Drawing.Point(12, 130)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(150, 26)
        Me.botaoAdicionar.TabIndex = 5
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'botaoGuardar
        '
        Me.botaoGuardar.Location = New System.Drawing.Point(172, 130)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 6
        Me.botaoGuardar.Text = "Guardar alterações"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(332, 130)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 7
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaDesignacao, Me.colunaMinimo, Me.colunaMaximo, Me.colunaDescontavel})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 164)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(700, 234)
        Me.tabela.TabIndex = 8
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 80
        '
        'colunaDesignacao
        '
        Me.colunaDesignacao.HeaderText = "Designação"
        Me.colunaDesignacao.Name = "colunaDesignacao"
        Me.colunaDesignacao.ReadOnly = True
        Me.colunaDesignacao.Width = 220
        '
        'colunaMinimo
        '
        Me.colunaMinimo.HeaderText = "Mínimo"
        Me.colunaMinimo.Name = "colunaMinimo"
        Me.colunaMinimo.ReadOnly = True
        Me.colunaMinimo.Width = 80
        '
        'colunaMaximo
        '
        Me.colunaMaximo.HeaderText = "Máximo"
        Me.colunaMaximo.Name = "colunaMaximo"
        Me.colunaMaximo.ReadOnly = True
        Me.colunaMaximo.Width = 80
        '
        'colunaDescontavel
        '
        Me.colunaDescontavel.HeaderText = "Descontável"
        Me.colunaDescontavel.Name = "colunaDescontavel"
        Me.colunaDescontavel.ReadOnly = True
        Me.colunaDescontavel.Width = 90
        '
        'FrmCategoriaIntervalo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "FrmCategoriaIntervalo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Categorias de intervalo"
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
    Friend WithEvents legendatextoDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoMinimo As System.Windows.Forms.Label
    Friend WithEvents textoMinimo As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoMaximo As System.Windows.Forms.Label
    Friend WithEvents textoMaximo As System.Windows.Forms.TextBox
    Friend WithEvents legendaselectorDescontavel As System.Windows.Forms.Label
    Friend WithEvents selectorDescontavel As System.Windows.Forms.CheckBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesignacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaMinimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaMaximo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDescontavel As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
