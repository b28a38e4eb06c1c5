<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCriarInventario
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
        Me.legendatextoDescricao = New System.Windows.Forms.Label()
        Me.textoDescricao = New System.Windows.Forms.TextBox()
        Me.botaoCriar = New System.Windows.Forms.Button()
        Me.botaoConfirmar = New System.Windows.Forms.Button()
        Me.botaoConcluir = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaAnterior = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaContada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPreco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaExpiracao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaConfirmado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoInventario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeProcessados = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendatextoDescricao)
        Me.painelTopo.Controls.Add(Me.textoDescricao)
        Me.painelTopo.Controls.Add(Me.botaoCriar)
        Me.painelTopo.Controls.Add(Me.botaoConfirmar)
        Me.painelTopo.Controls.Add(Me.botaoConcluir)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendatextoDescricao
        '
        Me.legendatextoDescricao.AutoSize = True
        Me.legendatextoDescricao.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoDescricao.Name = "legendatextoDescricao"
        Me.legendatextoDescricao.Text = "Descrição:"
        '
        'textoDescricao
        '
        Me.textoDescricao.Location = New System.Drawing.Point(170, 12)
        Me.textoDescricao.Name = "textoDescricao"
        Me.textoDescricao.Size = New System.Drawing.Size(320, 22)
        Me.textoDescricao.TabIndex = 1
        Me.textoDescricao.Text = "Inventário"
        '
        'botaoCriar
        '
        Me.botaoCriar.Location = New System.Drawing.Point(12, 42)
        Me.botaoCriar.Name = "botaoCriar"
        Me.botaoCriar.Size = New System.Drawing.Size(150, 26)
        Me.botaoCriar.TabIndex = 2
        Me.botaoCriar.Text = "Criar inventário"
        Me.botaoCriar.UseVisualStyleBackColor = True
        '
        'botaoConfirmar
        '
        Me.botaoConfirmar.Location = New System.Drawing.Point(172, 42)
        Me.botaoConfirmar.Name = "botaoConfirmar"
        Me.botaoConfirmar.Size = New System.Drawing.Size(150, 26)
        Me.botaoConfirmar.TabIndex = 3
        Me.botaoConfirmar.Text = "Confirmar contagem"
        Me.botaoConfirmar.UseVisualStyleBackColor = True
        '
        'botaoConcluir
        '
        Me.botaoConcluir.Location = New System.Drawing.Point(332, 42)
        Me.botaoConcluir.Name = "botaoConcluir"
        Me.botaoConcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoConcluir.TabIndex = 4
        Me.botaoConcluir.Text = "Concluir inventário"
        Me.botaoConcluir.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 80)
        Me.painelTopo.TabIndex = 0
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaItem, Me.colunaCodigo, Me.colunaProduto, Me.colunaAnterior, Me.colunaContada, Me.colunaPreco, Me.colunaExpiracao, Me.colunaConfirmado})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 80)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = False
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 300)
        Me.tabela.TabIndex = 5
        '
        'colunaItem
        '
        Me.colunaItem.HeaderText = "Item"
        Me.colunaItem.Name = "colunaItem"
        Me.colunaItem.ReadOnly = True
        Me.colunaItem.Width = 120
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 120
        '
        'colunaProduto
        '
        Me.colunaProduto.HeaderText = "Produto"
        Me.colunaProduto.Name = "colunaProduto"
        Me.colunaProduto.ReadOnly = True
        Me.colunaProduto.Width = 120
        '
        'colunaAnterior
        '
        Me.colunaAnterior.HeaderText = "Estoque anterior"
        Me.colunaAnterior.Name = "colunaAnterior"
        Me.colunaAnterior.ReadOnly = True
        Me.colunaAnterior.Width = 120
        '
        'colunaContada
        '
        Me.colunaContada.HeaderText = "Quantidade contada"
        Me.colunaContada.Name = "colunaContada"
        Me.colunaContada.ReadOnly = False
        Me.colunaContada.Width = 120
        '
        'colunaPreco
        '
        Me.colunaPreco.HeaderText = "Preço de compra"
        Me.colunaPreco.Name = "colunaPreco"
        Me.colunaPreco.ReadOnly = True
        Me.colunaPreco.Width = 120
        '
        'colunaExpiracao
        '
        Me.colunaExpiracao.HeaderText = "Expira"
        Me.colunaExpiracao.Name = "colunaExpiracao"
        Me.colunaExpiracao.ReadOnly = True
        Me.colunaExpiracao.Width = 120
        '
        'colunaConfirmado
        '
        Me.colunaConfirmado.HeaderText = "Confirmado"
        Me.colunaConfirmado.Name = "colunaConfirmado"
        Me.colunaConfirmado.ReadOnly = True
        Me.colunaConfirmado.Width = 120
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoInventario, Me.rodapeProcessados})
        Me.rodape.Location = New System.Drawing.Point(0, 478)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(820, 22)
        Me.rodape.TabIndex = 6
        '
        'rodapeCodigoInventario
        '
        Me.rodapeCodigoInventario.Name = "rodapeCodigoInventario"
        Me.rodapeCodigoInventario.Text = "Vazio"
        '
        'rodapeProcessados
        '
        Me.rodapeProcessados.Name = "rodapeProcessados"
        Me.rodapeProcessados.Text = "0"
        '
        'FrmCriarInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmCriarInventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "INVENTÁRIO"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendatextoDescricao As System.Windows.Forms.Label
    Friend WithEvents textoDescricao As System.Windows.Forms.TextBox
    Friend WithEvents botaoCriar As System.Windows.Forms.Button
    Friend WithEvents botaoConfirmar As System.Windows.Forms.Button
    Friend WithEvents botaoConcluir As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaProduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaAnterior As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaContada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPreco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaExpiracao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaConfirmado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoInventario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeProcessados As System.Windows.Forms.ToolStripStatusLabel
End Class
