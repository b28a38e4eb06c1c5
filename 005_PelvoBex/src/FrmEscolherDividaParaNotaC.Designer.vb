<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEscolherDividaParaNotaC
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
        Me.legendaNomeCliente = New System.Windows.Forms.Label()
        Me.tabelaDividas = New System.Windows.Forms.DataGridView()
        Me.colunaDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaEmDivida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCodigoVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoRecibo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.tabelaDividas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        'legendaNomeCliente
        Me.legendaNomeCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaNomeCliente.Name = "legendaNomeCliente"
        Me.legendaNomeCliente.Size = New System.Drawing.Size(560, 30)
        Me.legendaNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'tabelaDividas
        Me.tabelaDividas.AllowUserToAddRows = False
        Me.tabelaDividas.AllowUserToDeleteRows = False
        Me.tabelaDividas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabelaDividas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaDocumento, Me.colunaData, Me.colunaEmDivida, Me.colunaCodigoVenda})
        Me.tabelaDividas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaDividas.MultiSelect = False
        Me.tabelaDividas.Name = "tabelaDividas"
        Me.tabelaDividas.ReadOnly = True
        Me.tabelaDividas.RowHeadersVisible = False
        Me.tabelaDividas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaDividas.TabIndex = 0
        'colunaDocumento
        Me.colunaDocumento.HeaderText = "DOCUMENTO"
        Me.colunaDocumento.Name = "colunaDocumento"
        'colunaData
        Me.colunaData.HeaderText = "DATA"
        Me.colunaData.Name = "colunaData"
        'colunaEmDivida
        Me.colunaEmDivida.HeaderText = "EM DÍVIDA"
        Me.colunaEmDivida.Name = "colunaEmDivida"
        'colunaCodigoVenda
        Me.colunaCodigoVenda.Name = "colunaCodigoVenda"
        Me.colunaCodigoVenda.Visible = False
        'botaoAdicionar
        Me.botaoAdicionar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(560, 30)
        Me.botaoAdicionar.TabIndex = 1
        Me.botaoAdicionar.Text = "Adicionar ao documento"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        'rodape
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoRecibo, Me.rodapeCodigoCliente, Me.rodapeCodigoTipoDocumento})
        Me.rodape.Name = "rodape"
        Me.rodape.Visible = False
        'rodapeCodigoRecibo
        Me.rodapeCodigoRecibo.Name = "rodapeCodigoRecibo"
        Me.rodapeCodigoRecibo.Text = "Vazio"
        'rodapeCodigoCliente
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Text = "Vazio"
        'rodapeCodigoTipoDocumento
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        'FrmEscolherDividaParaNotaC
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 320)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escolher a dívida"
        Me.Controls.Add(Me.tabelaDividas)
        Me.Controls.Add(Me.botaoAdicionar)
        Me.Controls.Add(Me.legendaNomeCliente)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmEscolherDividaParaNotaC"
        CType(Me.tabelaDividas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents legendaNomeCliente As System.Windows.Forms.Label
    Friend WithEvents tabelaDividas As System.Windows.Forms.DataGridView
    Friend WithEvents colunaDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaEmDivida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCodigoVenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoRecibo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
End Class
