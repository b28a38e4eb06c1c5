<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTiposDeDocumentos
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
        Me.botaoAtribuir = New System.Windows.Forms.Button()
        Me.botaoAtribuirTodos = New System.Windows.Forms.Button()
        Me.botaoFechar = New System.Windows.Forms.Button()
        Me.legendacomboSerie = New System.Windows.Forms.Label()
        Me.comboSerie = New System.Windows.Forms.ComboBox()
        Me.legendacomboOrigem = New System.Windows.Forms.Label()
        Me.comboOrigem = New System.Windows.Forms.ComboBox()
        Me.legendaselectorSoSemSerie = New System.Windows.Forms.Label()
        Me.selectorSoSemSerie = New System.Windows.Forms.CheckBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaModulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSerieAplicacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSerieManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSerieIntegrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoAtribuir)
        Me.painelTopo.Controls.Add(Me.botaoAtribuirTodos)
        Me.painelTopo.Controls.Add(Me.botaoFechar)
        Me.painelTopo.Controls.Add(Me.legendacomboSerie)
        Me.painelTopo.Controls.Add(Me.comboSerie)
        Me.painelTopo.Controls.Add(Me.legendacomboOrigem)
        Me.painelTopo.Controls.Add(Me.comboOrigem)
        Me.painelTopo.Controls.Add(Me.legendaselectorSoSemSerie)
        Me.painelTopo.Controls.Add(Me.selectorSoSemSerie)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 134)
        Me.painelTopo.TabIndex = 0
        '
        'legendacomboSerie
        '
        Me.legendacomboSerie.AutoSize = True
        Me.legendacomboSerie.Location = New System.Drawing.Point(12, 15)
        Me.legendacomboSerie.Name = "legendacomboSerie"
        Me.legendacomboSerie.Text = "Série:"
        '
        'comboSerie
        '
        Me.comboSerie.Location = New System.Drawing.Point(170, 12)
        Me.comboSerie.Name = "comboSerie"
        Me.comboSerie.Size = New System.Drawing.Size(320, 22)
        Me.comboSerie.TabIndex = 1
        '
        'legendacomboOrigem
        '
        Me.legendacomboOrigem.AutoSize = True
        Me.legendacomboOrigem.Location = New System.Drawing.Point(12, 45)
        Me.legendacomboOrigem.Name = "legendacomboOrigem"
        Me.legendacomboOrigem.Text = "Origem:"
        '
        'comboOrigem
        '
        Me.comboOrigem.Location = New System.Drawing.Point(170, 42)
        Me.comboOrigem.Name = "comboOrigem"
        Me.comboOrigem.Size = New System.Drawing.Size(320, 22)
        Me.comboOrigem.TabIndex = 2
        '
        'legendaselectorSoSemSerie
        '
        Me.legendaselectorSoSemSerie.AutoSize = True
        Me.legendaselectorSoSemSerie.Location = New System.Drawing.Point(12, 75)
        Me.legendaselectorSoSemSerie.Name = "legendaselectorSoSemSerie"
        Me.legendaselectorSoSemSerie.Text = "Só os que não têm série em dia"
        '
        'selectorSoSemSerie
        '
        Me.selectorSoSemSerie.Location = New System.Drawing.Point(170, 72)
        Me.selectorSoSemSerie.Name = "selectorSoSemSerie"
        Me.selectorSoSemSerie.Size = New System.Drawing.Size(320, 22)
        Me.selectorSoSemSerie.TabIndex = 3
        '
        'botaoAtribuir
        '
        Me.botaoAtribuir.Location = New System.Drawing.Point(12, 100)
        Me.botaoAtribuir.Name = "botaoAtribuir"
        Me.botaoAtribuir.Size = New System.Drawing.Size(150, 26)
        Me.botaoAtribuir.TabIndex = 4
        Me.botaoAtribuir.Text = "Atribuir ao seleccionado"
        Me.botaoAtribuir.UseVisualStyleBackColor = True
        '
        'botaoAtribuirTodos
        '
        Me.botaoAtribuirTodos.Location = New System.Drawing.Point(172, 100)
        Me.botaoAtribuirTodos.Name = "botaoAtribuirTodos"
        Me.botaoAtribuirTodos.Size = New System.Drawing.Size(150, 26)
        Me.botaoAtribuirTodos.TabIndex = 5
        Me.botaoAtribuirTodos.Text = "Atribuir a todos"
        Me.botaoAtribuirTodos.UseVisualStyleBackColor = True
        '
        'botaoFechar
        '
        Me.botaoFechar.Location = New System.Drawing.Point(332, 100)
        Me.botaoFechar.Name = "botaoFechar"
        Me.botaoFechar.Size = New System.Drawing.Size(150, 26)
        Me.botaoFechar.TabIndex = 6
        Me.botaoFechar.Text = "Fechar"
        Me.botaoFechar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaNome, Me.colunaModulo, Me.colunaSerieAplicacao, Me.colunaSerieManual, Me.colunaSerieIntegrado})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 134)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 324)
        Me.tabela.TabIndex = 7
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 70
        '
        'colunaNome
        '
        Me.colunaNome.HeaderText = "Designação"
        Me.colunaNome.Name = "colunaNome"
        Me.colunaNome.ReadOnly = True
        Me.colunaNome.Width = 220
        '
        'colunaModulo
        '
        Me.colunaModulo.HeaderText = "Módulo"
        Me.colunaModulo.Name = "colunaModulo"
        Me.colunaModulo.ReadOnly = True
        Me.colunaModulo.Width = 90
        '
        'colunaSerieAplicacao
        '
        Me.colunaSerieAplicacao.HeaderText = "Série (aplicação)"
        Me.colunaSerieAplicacao.Name = "colunaSerieAplicacao"
        Me.colunaSerieAplicacao.ReadOnly = True
        Me.colunaSerieAplicacao.Width = 120
        '
        'colunaSerieManual
        '
        Me.colunaSerieManual.HeaderText = "Série (manual)"
        Me.colunaSerieManual.Name = "colunaSerieManual"
        Me.colunaSerieManual.ReadOnly = True
        Me.colunaSerieManual.Width = 120
        '
        'colunaSerieIntegrado
        '
        Me.colunaSerieIntegrado.HeaderText = "Série (integrado)"
        Me.colunaSerieIntegrado.Name = "colunaSerieIntegrado"
        Me.colunaSerieIntegrado.ReadOnly = True
        Me.colunaSerieIntegrado.Width = 120
        '
        'FrmTiposDeDocumentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 480)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "FrmTiposDeDocumentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipos de documentos e as suas séries"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoAtribuir As System.Windows.Forms.Button
    Friend WithEvents botaoAtribuirTodos As System.Windows.Forms.Button
    Friend WithEvents botaoFechar As System.Windows.Forms.Button
    Friend WithEvents legendacomboSerie As System.Windows.Forms.Label
    Friend WithEvents comboSerie As System.Windows.Forms.ComboBox
    Friend WithEvents legendacomboOrigem As System.Windows.Forms.Label
    Friend WithEvents comboOrigem As System.Windows.Forms.ComboBox
    Friend WithEvents legendaselectorSoSemSerie As System.Windows.Forms.Label
    Friend WithEvents selectorSoSemSerie As System.Windows.Forms.CheckBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaModulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSerieAplicacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSerieManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSerieIntegrado As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
