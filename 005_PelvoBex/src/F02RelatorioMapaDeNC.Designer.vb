<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02RelatorioMapaDeNC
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
        Me.botaoVisualizar = New System.Windows.Forms.Button()
        Me.legendadataInicio = New System.Windows.Forms.Label()
        Me.dataInicio = New System.Windows.Forms.DateTimePicker()
        Me.legendadataFim = New System.Windows.Forms.Label()
        Me.dataFim = New System.Windows.Forms.DateTimePicker()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDocOrigem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaUsername = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoVisualizar)
        Me.painelTopo.Controls.Add(Me.legendadataInicio)
        Me.painelTopo.Controls.Add(Me.dataInicio)
        Me.painelTopo.Controls.Add(Me.legendadataFim)
        Me.painelTopo.Controls.Add(Me.dataFim)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 110)
        Me.painelTopo.TabIndex = 0
        'legendadataInicio
        Me.legendadataInicio.AutoSize = True
        Me.legendadataInicio.Location = New System.Drawing.Point(12, 15)
        Me.legendadataInicio.Name = "legendadataInicio"
        Me.legendadataInicio.Text = "De:"
        'dataInicio
        Me.dataInicio.Location = New System.Drawing.Point(170, 12)
        Me.dataInicio.Name = "dataInicio"
        Me.dataInicio.Size = New System.Drawing.Size(320, 22)
        Me.dataInicio.TabIndex = 1
        'legendadataFim
        Me.legendadataFim.AutoSize = True
        Me.legendadataFim.Location = New System.Drawing.Point(12, 45)
        Me.legendadataFim.Name = "legendadataFim"
        Me.legendadataFim.Text = "Até:"
        'dataFim
        Me.dataFim.Location = New System.Drawing.Point(170, 42)
        Me.dataFim.Name = "dataFim"
        Me.dataFim.Size = New System.Drawing.Size(320, 22)
        Me.dataFim.TabIndex = 2
        'botaoVisualizar
        Me.botaoVisualizar.Location = New System.Drawing.Point(12, 76)
        Me.botaoVisualizar.Name = "botaoVisualizar"
        Me.botaoVisualizar.Size = New System.Drawing.Size(150, 26)
        Me.botaoVisualizar.TabIndex = 3
        Me.botaoVisualizar.Text = "Visualizar"
        Me.botaoVisualizar.UseVisualStyleBackColor = True
        'tabela
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaNumero, Me.colunaCodigo, Me.colunaDocOrigem, Me.colunaTipo, Me.colunaValor, Me.colunaData, Me.colunaUsername})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 110)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 260)
        Me.tabela.TabIndex = 4
        'colunaNumero
        Me.colunaNumero.HeaderText = "Nº"
        Me.colunaNumero.Name = "colunaNumero"
        Me.colunaNumero.ReadOnly = True
        Me.colunaNumero.Width = 50
        'colunaCodigo
        Me.colunaCodigo.HeaderText = "Nota"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 100
        'colunaDocOrigem
        Me.colunaDocOrigem.HeaderText = "Documento de origem"
        Me.colunaDocOrigem.Name = "colunaDocOrigem"
        Me.colunaDocOrigem.ReadOnly = True
        Me.colunaDocOrigem.Width = 160
        'colunaTipo
        Me.colunaTipo.HeaderText = "Tipo"
        Me.colunaTipo.Name = "colunaTipo"
        Me.colunaTipo.ReadOnly = True
        Me.colunaTipo.Width = 60
        'colunaValor
        Me.colunaValor.HeaderText = "Valor"
        Me.colunaValor.Name = "colunaValor"
        Me.colunaValor.ReadOnly = True
        Me.colunaValor.Width = 120
        'colunaData
        Me.colunaData.HeaderText = "Data"
        Me.colunaData.Name = "colunaData"
        Me.colunaData.ReadOnly = True
        Me.colunaData.Width = 120
        'colunaUsername
        Me.colunaUsername.HeaderText = "Utilizador"
        Me.colunaUsername.Name = "colunaUsername"
        Me.colunaUsername.ReadOnly = True
        Me.colunaUsername.Width = 120
        'F02RelatorioMapaDeNC
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 390)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mapa de notas de crédito"
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "F02RelatorioMapaDeNC"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoVisualizar As System.Windows.Forms.Button
    Friend WithEvents legendadataInicio As System.Windows.Forms.Label
    Friend WithEvents dataInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendadataFim As System.Windows.Forms.Label
    Friend WithEvents dataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDocOrigem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaUsername As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
