<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDetalheLoteamento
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
        Me.legendaNomeProduto = New System.Windows.Forms.Label()
        Me.legendaProduto = New System.Windows.Forms.Label()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDataCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPreco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaInicial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaExistencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaExpiracao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoDoItem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeExistencia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendaNomeProduto)
        Me.painelTopo.Controls.Add(Me.legendaProduto)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendaNomeProduto
        '
        Me.legendaNomeProduto.AutoSize = True
        Me.legendaNomeProduto.Location = New System.Drawing.Point(12, 15)
        Me.legendaNomeProduto.Name = "legendaNomeProduto"
        Me.legendaNomeProduto.Text = "Produto:"
        '
        'legendaProduto
        '
        Me.legendaProduto.AutoSize = True
        Me.legendaProduto.Location = New System.Drawing.Point(170, 15)
        Me.legendaProduto.Name = "legendaProduto"
        Me.legendaProduto.Text = ""
        Me.painelTopo.Size = New System.Drawing.Size(820, 50)
        Me.painelTopo.TabIndex = 0
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaLote, Me.colunaDataCompra, Me.colunaPreco, Me.colunaInicial, Me.colunaExistencia, Me.colunaExpiracao, Me.colunaFactura})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 50)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 300)
        Me.tabela.TabIndex = 1
        '
        'colunaLote
        '
        Me.colunaLote.HeaderText = "Lote"
        Me.colunaLote.Name = "colunaLote"
        Me.colunaLote.ReadOnly = True
        Me.colunaLote.Width = 120
        '
        'colunaDataCompra
        '
        Me.colunaDataCompra.HeaderText = "Compra"
        Me.colunaDataCompra.Name = "colunaDataCompra"
        Me.colunaDataCompra.ReadOnly = True
        Me.colunaDataCompra.Width = 120
        '
        'colunaPreco
        '
        Me.colunaPreco.HeaderText = "Preço unitário"
        Me.colunaPreco.Name = "colunaPreco"
        Me.colunaPreco.ReadOnly = True
        Me.colunaPreco.Width = 120
        '
        'colunaInicial
        '
        Me.colunaInicial.HeaderText = "Quantidade inicial"
        Me.colunaInicial.Name = "colunaInicial"
        Me.colunaInicial.ReadOnly = True
        Me.colunaInicial.Width = 120
        '
        'colunaExistencia
        '
        Me.colunaExistencia.HeaderText = "Existência"
        Me.colunaExistencia.Name = "colunaExistencia"
        Me.colunaExistencia.ReadOnly = True
        Me.colunaExistencia.Width = 120
        '
        'colunaExpiracao
        '
        Me.colunaExpiracao.HeaderText = "Expira"
        Me.colunaExpiracao.Name = "colunaExpiracao"
        Me.colunaExpiracao.ReadOnly = True
        Me.colunaExpiracao.Width = 120
        '
        'colunaFactura
        '
        Me.colunaFactura.HeaderText = "Factura"
        Me.colunaFactura.Name = "colunaFactura"
        Me.colunaFactura.ReadOnly = True
        Me.colunaFactura.Width = 120
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoDoItem, Me.rodapeExistencia})
        Me.rodape.Location = New System.Drawing.Point(0, 478)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(820, 22)
        Me.rodape.TabIndex = 2
        '
        'rodapeCodigoDoItem
        '
        Me.rodapeCodigoDoItem.Name = "rodapeCodigoDoItem"
        Me.rodapeCodigoDoItem.Text = "Vazio"
        '
        'rodapeExistencia
        '
        Me.rodapeExistencia.Name = "rodapeExistencia"
        Me.rodapeExistencia.Text = "0"
        '
        'FDetalheLoteamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FDetalheLoteamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOTES DO PRODUTO"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendaNomeProduto As System.Windows.Forms.Label
    Friend WithEvents legendaProduto As System.Windows.Forms.Label
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaLote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDataCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPreco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaInicial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaExistencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaExpiracao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoDoItem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeExistencia As System.Windows.Forms.ToolStripStatusLabel
End Class
