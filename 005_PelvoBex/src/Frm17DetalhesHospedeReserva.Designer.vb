<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm17DetalhesHospedeReserva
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
        Me.tabela = New System.Windows.Forms.DataGridView()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaServico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSaida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaAdiantado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.botaoFechar = New System.Windows.Forms.Button()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaCliente, Me.colunaServico, Me.colunaEntrada, Me.colunaSaida, Me.colunaTotal, Me.colunaAdiantado, Me.colunaEstado})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.RowHeadersVisible = False
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.TabIndex = 0
        '
        'colunas
        '
        Me.colunaCodigo.HeaderText = "Id"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.Visible = False
        Me.colunaCliente.HeaderText = "HÓSPEDE"
        Me.colunaCliente.Name = "colunaCliente"
        Me.colunaServico.HeaderText = "SERVIÇO"
        Me.colunaServico.Name = "colunaServico"
        Me.colunaEntrada.HeaderText = "ENTRADA"
        Me.colunaEntrada.Name = "colunaEntrada"
        Me.colunaSaida.HeaderText = "SAÍDA"
        Me.colunaSaida.Name = "colunaSaida"
        Me.colunaTotal.HeaderText = "TOTAL"
        Me.colunaTotal.Name = "colunaTotal"
        Me.colunaAdiantado.HeaderText = "ADIANTADO"
        Me.colunaAdiantado.Name = "colunaAdiantado"
        Me.colunaEstado.HeaderText = "ESTADO"
        Me.colunaEstado.Name = "colunaEstado"
        '
        'botaoFechar
        '
        Me.botaoFechar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoFechar.Name = "botaoFechar"
        Me.botaoFechar.Size = New System.Drawing.Size(760, 30)
        Me.botaoFechar.TabIndex = 1
        Me.botaoFechar.Text = "Fechar"
        Me.botaoFechar.UseVisualStyleBackColor = True
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoQuarto})
        Me.rodape.Name = "rodape"
        Me.rodape.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "CodigoQuarto:"
        '
        'rodapeCodigoQuarto
        '
        Me.rodapeCodigoQuarto.Name = "rodapeCodigoQuarto"
        Me.rodapeCodigoQuarto.Text = "Vazio"
        '
        'Frm17DetalhesHospedeReserva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 400)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.botaoFechar)
        Me.Controls.Add(Me.rodape)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Name = "Frm17DetalhesHospedeReserva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Reservas do quarto"
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tabela As System.Windows.Forms.DataGridView
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaServico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSaida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaAdiantado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents botaoFechar As System.Windows.Forms.Button
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
End Class
