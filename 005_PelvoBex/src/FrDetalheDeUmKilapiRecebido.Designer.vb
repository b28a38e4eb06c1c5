<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrDetalheDeUmKilapiRecebido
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
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaFornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPrestacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaEstadoPrestacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPagamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaJaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaResidual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoKilapi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 50)
        Me.painelTopo.TabIndex = 0
        'tabela
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaNumero, Me.colunaFornecedor, Me.colunaPrestacao, Me.colunaEstadoPrestacao, Me.colunaPagamento, Me.colunaValor, Me.colunaJaPago, Me.colunaResidual})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 50)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 260)
        Me.tabela.TabIndex = 1
        'colunaNumero
        Me.colunaNumero.HeaderText = "Nº"
        Me.colunaNumero.Name = "colunaNumero"
        Me.colunaNumero.ReadOnly = True
        Me.colunaNumero.Width = 50
        'colunaFornecedor
        Me.colunaFornecedor.HeaderText = "Fornecedor"
        Me.colunaFornecedor.Name = "colunaFornecedor"
        Me.colunaFornecedor.ReadOnly = True
        Me.colunaFornecedor.Width = 200
        'colunaPrestacao
        Me.colunaPrestacao.HeaderText = "Prestação"
        Me.colunaPrestacao.Name = "colunaPrestacao"
        Me.colunaPrestacao.ReadOnly = True
        Me.colunaPrestacao.Width = 110
        'colunaEstadoPrestacao
        Me.colunaEstadoPrestacao.HeaderText = "Estado da prestação"
        Me.colunaEstadoPrestacao.Name = "colunaEstadoPrestacao"
        Me.colunaEstadoPrestacao.ReadOnly = True
        Me.colunaEstadoPrestacao.Width = 130
        'colunaPagamento
        Me.colunaPagamento.HeaderText = "Data de pagamento"
        Me.colunaPagamento.Name = "colunaPagamento"
        Me.colunaPagamento.ReadOnly = True
        Me.colunaPagamento.Width = 120
        'colunaValor
        Me.colunaValor.HeaderText = "Valor da dívida"
        Me.colunaValor.Name = "colunaValor"
        Me.colunaValor.ReadOnly = True
        Me.colunaValor.Width = 120
        'colunaJaPago
        Me.colunaJaPago.HeaderText = "Já pago"
        Me.colunaJaPago.Name = "colunaJaPago"
        Me.colunaJaPago.ReadOnly = True
        Me.colunaJaPago.Width = 110
        'colunaResidual
        Me.colunaResidual.HeaderText = "Residual"
        Me.colunaResidual.Name = "colunaResidual"
        Me.colunaResidual.ReadOnly = True
        Me.colunaResidual.Width = 110
        'rodape
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoKilapi})
        Me.rodape.Name = "rodape"
        Me.rodape.Visible = False
        'rodapeCodigoKilapi
        Me.rodapeCodigoKilapi.Name = "rodapeCodigoKilapi"
        Me.rodapeCodigoKilapi.Text = "Vazio"
        'FrDetalheDeUmKilapiRecebido
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 330)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalhe de uma dívida (recebida)"
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrDetalheDeUmKilapiRecebido"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaFornecedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPrestacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaEstadoPrestacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaJaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaResidual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoKilapi As System.Windows.Forms.ToolStripStatusLabel
End Class
