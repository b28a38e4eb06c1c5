<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrtTalaoDeDeposito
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
        Me.botaoFechar = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaMovimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSaldoInicial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSaldoFinal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoMovimento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMovimento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoFechar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(900, 44)
        Me.painelTopo.TabIndex = 0
        '
        'botaoFechar
        '
        Me.botaoFechar.Location = New System.Drawing.Point(12, 10)
        Me.botaoFechar.Name = "botaoFechar"
        Me.botaoFechar.Size = New System.Drawing.Size(150, 26)
        Me.botaoFechar.TabIndex = 1
        Me.botaoFechar.Text = "Fechar"
        Me.botaoFechar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaMovimento, Me.colunaCliente, Me.colunaValor, Me.colunaSaldoInicial, Me.colunaSaldoFinal, Me.colunaData, Me.colunaUsuario})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 44)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(900, 194)
        Me.tabela.TabIndex = 2
        '
        'colunaMovimento
        '
        Me.colunaMovimento.HeaderText = "Movimento"
        Me.colunaMovimento.Name = "colunaMovimento"
        Me.colunaMovimento.ReadOnly = True
        Me.colunaMovimento.Width = 90
        '
        'colunaCliente
        '
        Me.colunaCliente.HeaderText = "Cliente"
        Me.colunaCliente.Name = "colunaCliente"
        Me.colunaCliente.ReadOnly = True
        Me.colunaCliente.Width = 200
        '
        'colunaValor
        '
        Me.colunaValor.HeaderText = "Valor depositado"
        Me.colunaValor.Name = "colunaValor"
        Me.colunaValor.ReadOnly = True
        Me.colunaValor.Width = 110
        '
        'colunaSaldoInicial
        '
        Me.colunaSaldoInicial.HeaderText = "Saldo inicial"
        Me.colunaSaldoInicial.Name = "colunaSaldoInicial"
        Me.colunaSaldoInicial.ReadOnly = True
        Me.colunaSaldoInicial.Width = 100
        '
        'colunaSaldoFinal
        '
        Me.colunaSaldoFinal.HeaderText = "Saldo final"
        Me.colunaSaldoFinal.Name = "colunaSaldoFinal"
        Me.colunaSaldoFinal.ReadOnly = True
        Me.colunaSaldoFinal.Width = 100
        '
        'colunaData
        '
        Me.colunaData.HeaderText = "Data"
        Me.colunaData.Name = "colunaData"
        Me.colunaData.ReadOnly = True
        Me.colunaData.Width = 130
        '
        'colunaUsuario
        '
        Me.colunaUsuario.HeaderText = "Registado por"
        Me.colunaUsuario.Name = "colunaUsuario"
        Me.colunaUsuario.ReadOnly = True
        Me.colunaUsuario.Width = 120
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoMovimento, Me.rodapeCodigoMovimento})
        Me.RODAPE.Location = New System.Drawing.Point(0, 238)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(900, 22)
        Me.RODAPE.TabIndex = 3
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeCodigoMovimento
        '
        Me.legendarodapeCodigoMovimento.Name = "legendarodapeCodigoMovimento"
        Me.legendarodapeCodigoMovimento.Text = "Movimento: "
        '
        'rodapeCodigoMovimento
        '
        Me.rodapeCodigoMovimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMovimento.Name = "rodapeCodigoMovimento"
        Me.rodapeCodigoMovimento.Text = "-"
        '
        'FrtTalaoDeDeposito
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 260)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrtTalaoDeDeposito"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Talão de depósito"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoFechar As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaMovimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSaldoInicial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSaldoFinal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoMovimento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMovimento As System.Windows.Forms.ToolStripStatusLabel
End Class
