<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrtPrevisaoLucro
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
        Me.botaoActualizar = New System.Windows.Forms.Button()
        Me.botaoFechar = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaQuantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaVendaComImposto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaLucro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeTotalCompra = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalCompra = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeTotalVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeTotalLucro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalLucro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoActualizar)
        Me.painelTopo.Controls.Add(Me.botaoFechar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(980, 44)
        Me.painelTopo.TabIndex = 0
        '
        'botaoActualizar
        '
        Me.botaoActualizar.Location = New System.Drawing.Point(12, 10)
        Me.botaoActualizar.Name = "botaoActualizar"
        Me.botaoActualizar.Size = New System.Drawing.Size(150, 26)
        Me.botaoActualizar.TabIndex = 1
        Me.botaoActualizar.Text = "Actualizar"
        Me.botaoActualizar.UseVisualStyleBackColor = True
        '
        'botaoFechar
        '
        Me.botaoFechar.Location = New System.Drawing.Point(172, 10)
        Me.botaoFechar.Name = "botaoFechar"
        Me.botaoFechar.Size = New System.Drawing.Size(150, 26)
        Me.botaoFechar.TabIndex = 2
        Me.botaoFechar.Text = "Fechar"
        Me.botaoFechar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaProduto, Me.colunaQuantidade, Me.colunaCompra, Me.colunaVenda, Me.colunaVendaComImposto, Me.colunaLucro})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 44)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(980, 474)
        Me.tabela.TabIndex = 3
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 80
        '
        'colunaProduto
        '
        Me.colunaProduto.HeaderText = "Produto"
        Me.colunaProduto.Name = "colunaProduto"
        Me.colunaProduto.ReadOnly = True
        Me.colunaProduto.Width = 220
        '
        'colunaQuantidade
        '
        Me.colunaQuantidade.HeaderText = "Quantidade"
        Me.colunaQuantidade.Name = "colunaQuantidade"
        Me.colunaQuantidade.ReadOnly = True
        Me.colunaQuantidade.Width = 80
        '
        'colunaCompra
        '
        Me.colunaCompra.HeaderText = "Custo total"
        Me.colunaCompra.Name = "colunaCompra"
        Me.colunaCompra.ReadOnly = True
        Me.colunaCompra.Width = 110
        '
        'colunaVenda
        '
        Me.colunaVenda.HeaderText = "Venda s/ imposto"
        Me.colunaVenda.Name = "colunaVenda"
        Me.colunaVenda.ReadOnly = True
        Me.colunaVenda.Width = 120
        '
        'colunaVendaComImposto
        '
        Me.colunaVendaComImposto.HeaderText = "Venda c/ imposto"
        Me.colunaVendaComImposto.Name = "colunaVendaComImposto"
        Me.colunaVendaComImposto.ReadOnly = True
        Me.colunaVendaComImposto.Width = 120
        '
        'colunaLucro
        '
        Me.colunaLucro.HeaderText = "Lucro previsto"
        Me.colunaLucro.Name = "colunaLucro"
        Me.colunaLucro.ReadOnly = True
        Me.colunaLucro.Width = 110
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeTotalCompra, Me.rodapeTotalCompra, Me.legendarodapeTotalVenda, Me.rodapeTotalVenda, Me.legendarodapeTotalLucro, Me.rodapeTotalLucro})
        Me.RODAPE.Location = New System.Drawing.Point(0, 518)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(980, 22)
        Me.RODAPE.TabIndex = 4
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeTotalCompra
        '
        Me.legendarodapeTotalCompra.Name = "legendarodapeTotalCompra"
        Me.legendarodapeTotalCompra.Text = "Custo: "
        '
        'rodapeTotalCompra
        '
        Me.rodapeTotalCompra.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalCompra.Name = "rodapeTotalCompra"
        Me.rodapeTotalCompra.Text = "0"
        '
        'legendarodapeTotalVenda
        '
        Me.legendarodapeTotalVenda.Name = "legendarodapeTotalVenda"
        Me.legendarodapeTotalVenda.Text = "Venda: "
        '
        'rodapeTotalVenda
        '
        Me.rodapeTotalVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalVenda.Name = "rodapeTotalVenda"
        Me.rodapeTotalVenda.Text = "0"
        '
        'legendarodapeTotalLucro
        '
        Me.legendarodapeTotalLucro.Name = "legendarodapeTotalLucro"
        Me.legendarodapeTotalLucro.Text = "Lucro previsto: "
        '
        'rodapeTotalLucro
        '
        Me.rodapeTotalLucro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalLucro.Name = "rodapeTotalLucro"
        Me.rodapeTotalLucro.Text = "0"
        '
        'FrtPrevisaoLucro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 540)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrtPrevisaoLucro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventário com previsão de lucro"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoActualizar As System.Windows.Forms.Button
    Friend WithEvents botaoFechar As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaProduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaQuantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaVenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaVendaComImposto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaLucro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeTotalCompra As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalCompra As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeTotalVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeTotalLucro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalLucro As System.Windows.Forms.ToolStripStatusLabel
End Class
