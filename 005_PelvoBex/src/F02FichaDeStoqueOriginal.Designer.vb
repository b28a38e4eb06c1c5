<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02FichaDeStoqueOriginal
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
        Me.legendadataInicio = New System.Windows.Forms.Label()
        Me.dataInicio = New System.Windows.Forms.DateTimePicker()
        Me.legendadataFim = New System.Windows.Forms.Label()
        Me.dataFim = New System.Windows.Forms.DateTimePicker()
        Me.botaoRecarregar = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaHistorico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaQtdE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPuE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPtE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaQtdS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPuS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPtS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaQtdT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPuT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPtT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendadataInicio)
        Me.painelTopo.Controls.Add(Me.dataInicio)
        Me.painelTopo.Controls.Add(Me.legendadataFim)
        Me.painelTopo.Controls.Add(Me.dataFim)
        Me.painelTopo.Controls.Add(Me.botaoRecarregar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendadataInicio
        '
        Me.legendadataInicio.AutoSize = True
        Me.legendadataInicio.Location = New System.Drawing.Point(12, 15)
        Me.legendadataInicio.Name = "legendadataInicio"
        Me.legendadataInicio.Text = "De:"
        '
        'dataInicio
        '
        Me.dataInicio.Location = New System.Drawing.Point(170, 12)
        Me.dataInicio.Name = "dataInicio"
        Me.dataInicio.Size = New System.Drawing.Size(320, 22)
        Me.dataInicio.TabIndex = 1
        '
        'legendadataFim
        '
        Me.legendadataFim.AutoSize = True
        Me.legendadataFim.Location = New System.Drawing.Point(12, 45)
        Me.legendadataFim.Name = "legendadataFim"
        Me.legendadataFim.Text = "Até:"
        '
        'dataFim
        '
        Me.dataFim.Location = New System.Drawing.Point(170, 42)
        Me.dataFim.Name = "dataFim"
        Me.dataFim.Size = New System.Drawing.Size(320, 22)
        Me.dataFim.TabIndex = 2
        '
        'botaoRecarregar
        '
        Me.botaoRecarregar.Location = New System.Drawing.Point(12, 72)
        Me.botaoRecarregar.Name = "botaoRecarregar"
        Me.botaoRecarregar.Size = New System.Drawing.Size(150, 26)
        Me.botaoRecarregar.TabIndex = 3
        Me.botaoRecarregar.Text = "Recarregar"
        Me.botaoRecarregar.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 110)
        Me.painelTopo.TabIndex = 0
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaNumero, Me.colunaData, Me.colunaHistorico, Me.colunaQtdE, Me.colunaPuE, Me.colunaPtE, Me.colunaQtdS, Me.colunaPuS, Me.colunaPtS, Me.colunaQtdT, Me.colunaPuT, Me.colunaPtT})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 110)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.tabela.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.tabela.Size = New System.Drawing.Size(820, 300)
        Me.tabela.TabIndex = 4
        '
        'colunaNumero
        '
        Me.colunaNumero.HeaderText = "Nº"
        Me.colunaNumero.Name = "colunaNumero"
        Me.colunaNumero.ReadOnly = True
        Me.colunaNumero.Width = 120
        '
        'colunaData
        '
        Me.colunaData.HeaderText = "Data"
        Me.colunaData.Name = "colunaData"
        Me.colunaData.ReadOnly = True
        Me.colunaData.Width = 120
        '
        'colunaHistorico
        '
        Me.colunaHistorico.HeaderText = "Histórico"
        Me.colunaHistorico.Name = "colunaHistorico"
        Me.colunaHistorico.ReadOnly = True
        Me.colunaHistorico.Width = 120
        '
        'colunaQtdE
        '
        Me.colunaQtdE.HeaderText = "Entrada Qtd"
        Me.colunaQtdE.Name = "colunaQtdE"
        Me.colunaQtdE.ReadOnly = True
        Me.colunaQtdE.Width = 120
        '
        'colunaPuE
        '
        Me.colunaPuE.HeaderText = "Entrada PU"
        Me.colunaPuE.Name = "colunaPuE"
        Me.colunaPuE.ReadOnly = True
        Me.colunaPuE.Width = 120
        '
        'colunaPtE
        '
        Me.colunaPtE.HeaderText = "Entrada PT"
        Me.colunaPtE.Name = "colunaPtE"
        Me.colunaPtE.ReadOnly = True
        Me.colunaPtE.Width = 120
        '
        'colunaQtdS
        '
        Me.colunaQtdS.HeaderText = "Saída Qtd"
        Me.colunaQtdS.Name = "colunaQtdS"
        Me.colunaQtdS.ReadOnly = True
        Me.colunaQtdS.Width = 120
        '
        'colunaPuS
        '
        Me.colunaPuS.HeaderText = "Saída PU"
        Me.colunaPuS.Name = "colunaPuS"
        Me.colunaPuS.ReadOnly = True
        Me.colunaPuS.Width = 120
        '
        'colunaPtS
        '
        Me.colunaPtS.HeaderText = "Saída PT"
        Me.colunaPtS.Name = "colunaPtS"
        Me.colunaPtS.ReadOnly = True
        Me.colunaPtS.Width = 120
        '
        'colunaQtdT
        '
        Me.colunaQtdT.HeaderText = "Existência Qtd"
        Me.colunaQtdT.Name = "colunaQtdT"
        Me.colunaQtdT.ReadOnly = True
        Me.colunaQtdT.Width = 120
        '
        'colunaPuT
        '
        Me.colunaPuT.HeaderText = "Existência PU"
        Me.colunaPuT.Name = "colunaPuT"
        Me.colunaPuT.ReadOnly = True
        Me.colunaPuT.Width = 120
        '
        'colunaPtT
        '
        Me.colunaPtT.HeaderText = "Existência PT"
        Me.colunaPtT.Name = "colunaPtT"
        Me.colunaPtT.ReadOnly = True
        Me.colunaPtT.Width = 120
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoProduto})
        Me.rodape.Location = New System.Drawing.Point(0, 478)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(820, 22)
        Me.rodape.TabIndex = 5
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Text = "Vazio"
        '
        'F02FichaDeStoqueOriginal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "F02FichaDeStoqueOriginal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FICHA DE ESTOQUE"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendadataInicio As System.Windows.Forms.Label
    Friend WithEvents dataInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendadataFim As System.Windows.Forms.Label
    Friend WithEvents dataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents botaoRecarregar As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaHistorico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaQtdE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPuE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPtE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaQtdS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPuS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPtS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaQtdT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPuT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPtT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
End Class
