<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm013AddServicoRealizado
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
        Me.botaoRemover = New System.Windows.Forms.Button()
        Me.legendacomboServico = New System.Windows.Forms.Label()
        Me.comboServico = New System.Windows.Forms.ComboBox()
        Me.botaoAddNovoServico = New System.Windows.Forms.LinkLabel()
        Me.legendatextoPreco = New System.Windows.Forms.Label()
        Me.textoPreco = New System.Windows.Forms.TextBox()
        Me.legendatextoQuantidade = New System.Windows.Forms.Label()
        Me.textoQuantidade = New System.Windows.Forms.TextBox()
        Me.legendatextoDesconto = New System.Windows.Forms.Label()
        Me.textoDesconto = New System.Windows.Forms.TextBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigoItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaServico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPreco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaQuantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesconto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeEhProForma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoAdicionar)
        Me.painelTopo.Controls.Add(Me.botaoRemover)
        Me.painelTopo.Controls.Add(Me.legendacomboServico)
        Me.painelTopo.Controls.Add(Me.comboServico)
        Me.painelTopo.Controls.Add(Me.botaoAddNovoServico)
        Me.painelTopo.Controls.Add(Me.legendatextoPreco)
        Me.painelTopo.Controls.Add(Me.textoPreco)
        Me.painelTopo.Controls.Add(Me.legendatextoQuantidade)
        Me.painelTopo.Controls.Add(Me.textoQuantidade)
        Me.painelTopo.Controls.Add(Me.legendatextoDesconto)
        Me.painelTopo.Controls.Add(Me.textoDesconto)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 170)
        Me.painelTopo.TabIndex = 0
        'legendacomboServico
        Me.legendacomboServico.AutoSize = True
        Me.legendacomboServico.Location = New System.Drawing.Point(12, 15)
        Me.legendacomboServico.Name = "legendacomboServico"
        Me.legendacomboServico.Text = "Serviço:"
        'comboServico
        Me.comboServico.Location = New System.Drawing.Point(170, 12)
        Me.comboServico.Name = "comboServico"
        Me.comboServico.Size = New System.Drawing.Size(320, 22)
        Me.comboServico.TabIndex = 1
        'botaoAddNovoServico
        Me.botaoAddNovoServico.AutoSize = True
        Me.botaoAddNovoServico.Location = New System.Drawing.Point(500, 15)
        Me.botaoAddNovoServico.Name = "botaoAddNovoServico"
        Me.botaoAddNovoServico.Text = "Novo serviço"
        'legendatextoPreco
        Me.legendatextoPreco.AutoSize = True
        Me.legendatextoPreco.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoPreco.Name = "legendatextoPreco"
        Me.legendatextoPreco.Text = "Preço unitário:"
        'textoPreco
        Me.textoPreco.Location = New System.Drawing.Point(170, 42)
        Me.textoPreco.Name = "textoPreco"
        Me.textoPreco.Size = New System.Drawing.Size(320, 22)
        Me.textoPreco.TabIndex = 2
        'legendatextoQuantidade
        Me.legendatextoQuantidade.AutoSize = True
        Me.legendatextoQuantidade.Location = New System.Drawing.Point(12, 75)
        Me.legendatextoQuantidade.Name = "legendatextoQuantidade"
        Me.legendatextoQuantidade.Text = "Quantidade:"
        'textoQuantidade
        Me.textoQuantidade.Location = New System.Drawing.Point(170, 72)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(320, 22)
        Me.textoQuantidade.TabIndex = 3
        'legendatextoDesconto
        Me.legendatextoDesconto.AutoSize = True
        Me.legendatextoDesconto.Location = New System.Drawing.Point(12, 105)
        Me.legendatextoDesconto.Name = "legendatextoDesconto"
        Me.legendatextoDesconto.Text = "Desconto unitário:"
        'textoDesconto
        Me.textoDesconto.Location = New System.Drawing.Point(170, 102)
        Me.textoDesconto.Name = "textoDesconto"
        Me.textoDesconto.Size = New System.Drawing.Size(320, 22)
        Me.textoDesconto.TabIndex = 4
        'botaoAdicionar
        Me.botaoAdicionar.Location = New System.Drawing.Point(12, 136)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(150, 26)
        Me.botaoAdicionar.TabIndex = 5
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        'botaoRemover
        Me.botaoRemover.Location = New System.Drawing.Point(172, 136)
        Me.botaoRemover.Name = "botaoRemover"
        Me.botaoRemover.Size = New System.Drawing.Size(150, 26)
        Me.botaoRemover.TabIndex = 6
        Me.botaoRemover.Text = "Remover"
        Me.botaoRemover.UseVisualStyleBackColor = True
        'tabela
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigoItem, Me.colunaServico, Me.colunaPreco, Me.colunaQuantidade, Me.colunaDesconto, Me.colunaTotal})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 170)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 260)
        Me.tabela.TabIndex = 7
        'colunaCodigoItem
        Me.colunaCodigoItem.HeaderText = "Item"
        Me.colunaCodigoItem.Name = "colunaCodigoItem"
        Me.colunaCodigoItem.ReadOnly = True
        Me.colunaCodigoItem.Width = 80
        'colunaServico
        Me.colunaServico.HeaderText = "Serviço"
        Me.colunaServico.Name = "colunaServico"
        Me.colunaServico.ReadOnly = True
        Me.colunaServico.Width = 240
        'colunaPreco
        Me.colunaPreco.HeaderText = "Preço unitário"
        Me.colunaPreco.Name = "colunaPreco"
        Me.colunaPreco.ReadOnly = True
        Me.colunaPreco.Width = 110
        'colunaQuantidade
        Me.colunaQuantidade.HeaderText = "Qtd."
        Me.colunaQuantidade.Name = "colunaQuantidade"
        Me.colunaQuantidade.ReadOnly = True
        Me.colunaQuantidade.Width = 60
        'colunaDesconto
        Me.colunaDesconto.HeaderText = "Desconto"
        Me.colunaDesconto.Name = "colunaDesconto"
        Me.colunaDesconto.ReadOnly = True
        Me.colunaDesconto.Width = 100
        'colunaTotal
        Me.colunaTotal.HeaderText = "Total c/ imposto"
        Me.colunaTotal.Name = "colunaTotal"
        Me.colunaTotal.ReadOnly = True
        Me.colunaTotal.Width = 120
        'rodape
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeEhProForma, Me.rodapeCodigoFactura, Me.rodapeCodigoCliente})
        Me.rodape.Name = "rodape"
        Me.rodape.Visible = False
        'rodapeEhProForma
        Me.rodapeEhProForma.Name = "rodapeEhProForma"
        Me.rodapeEhProForma.Text = "Vazio"
        'rodapeCodigoFactura
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Text = "Vazio"
        'rodapeCodigoCliente
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Text = "Vazio"
        'frm013AddServicoRealizado
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 450)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serviços realizados no documento"
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "frm013AddServicoRealizado"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoRemover As System.Windows.Forms.Button
    Friend WithEvents legendacomboServico As System.Windows.Forms.Label
    Friend WithEvents comboServico As System.Windows.Forms.ComboBox
    Friend WithEvents botaoAddNovoServico As System.Windows.Forms.LinkLabel
    Friend WithEvents legendatextoPreco As System.Windows.Forms.Label
    Friend WithEvents textoPreco As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoQuantidade As System.Windows.Forms.Label
    Friend WithEvents textoQuantidade As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoDesconto As System.Windows.Forms.Label
    Friend WithEvents textoDesconto As System.Windows.Forms.TextBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigoItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaServico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPreco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaQuantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeEhProForma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFactura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
End Class
