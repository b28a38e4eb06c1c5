<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz03MenuNotaCobranca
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
        Me.botaoApagar = New System.Windows.Forms.Button()
        Me.botaoActualizar = New System.Windows.Forms.Button()
        Me.legendatextoQuantas = New System.Windows.Forms.Label()
        Me.textoQuantas = New System.Windows.Forms.TextBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaAno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoApagar)
        Me.painelTopo.Controls.Add(Me.botaoActualizar)
        Me.painelTopo.Controls.Add(Me.legendatextoQuantas)
        Me.painelTopo.Controls.Add(Me.textoQuantas)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 74)
        Me.painelTopo.TabIndex = 0
        '
        'legendatextoQuantas
        '
        Me.legendatextoQuantas.AutoSize = True
        Me.legendatextoQuantas.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoQuantas.Name = "legendatextoQuantas"
        Me.legendatextoQuantas.Text = "Mostrar as últimas:"
        '
        'textoQuantas
        '
        Me.textoQuantas.Location = New System.Drawing.Point(170, 12)
        Me.textoQuantas.Name = "textoQuantas"
        Me.textoQuantas.Size = New System.Drawing.Size(320, 22)
        Me.textoQuantas.TabIndex = 1
        '
        'botaoApagar
        '
        Me.botaoApagar.Location = New System.Drawing.Point(12, 40)
        Me.botaoApagar.Name = "botaoApagar"
        Me.botaoApagar.Size = New System.Drawing.Size(150, 26)
        Me.botaoApagar.TabIndex = 2
        Me.botaoApagar.Text = "Apagar (não emitida)"
        Me.botaoApagar.UseVisualStyleBackColor = True
        '
        'botaoActualizar
        '
        Me.botaoActualizar.Location = New System.Drawing.Point(172, 40)
        Me.botaoActualizar.Name = "botaoActualizar"
        Me.botaoActualizar.Size = New System.Drawing.Size(150, 26)
        Me.botaoActualizar.TabIndex = 3
        Me.botaoActualizar.Text = "Actualizar"
        Me.botaoActualizar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaTipo, Me.colunaData, Me.colunaValor, Me.colunaDesconto, Me.colunaUsuario, Me.colunaAno})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 74)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 324)
        Me.tabela.TabIndex = 4
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Nota"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 110
        '
        'colunaTipo
        '
        Me.colunaTipo.HeaderText = "Tipo"
        Me.colunaTipo.Name = "colunaTipo"
        Me.colunaTipo.ReadOnly = True
        Me.colunaTipo.Width = 60
        '
        'colunaData
        '
        Me.colunaData.HeaderText = "Data"
        Me.colunaData.Name = "colunaData"
        Me.colunaData.ReadOnly = True
        Me.colunaData.Width = 120
        '
        'colunaValor
        '
        Me.colunaValor.HeaderText = "Valor"
        Me.colunaValor.Name = "colunaValor"
        Me.colunaValor.ReadOnly = True
        Me.colunaValor.Width = 100
        '
        'colunaDesconto
        '
        Me.colunaDesconto.HeaderText = "Desconto"
        Me.colunaDesconto.Name = "colunaDesconto"
        Me.colunaDesconto.ReadOnly = True
        Me.colunaDesconto.Width = 90
        '
        'colunaUsuario
        '
        Me.colunaUsuario.HeaderText = "Usuário"
        Me.colunaUsuario.Name = "colunaUsuario"
        Me.colunaUsuario.ReadOnly = True
        Me.colunaUsuario.Width = 100
        '
        'colunaAno
        '
        Me.colunaAno.HeaderText = "Ano"
        Me.colunaAno.Name = "colunaAno"
        Me.colunaAno.ReadOnly = True
        Me.colunaAno.Width = 60
        '
        'Fz03MenuNotaCobranca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(820, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "Fz03MenuNotaCobranca"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoApagar As System.Windows.Forms.Button
    Friend WithEvents botaoActualizar As System.Windows.Forms.Button
    Friend WithEvents legendatextoQuantas As System.Windows.Forms.Label
    Friend WithEvents textoQuantas As System.Windows.Forms.TextBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaAno As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
