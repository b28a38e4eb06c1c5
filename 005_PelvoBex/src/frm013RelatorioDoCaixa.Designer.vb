<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm013RelatorioDoCaixa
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
        Me.botaoListar = New System.Windows.Forms.Button()
        Me.botaoFechar = New System.Windows.Forms.Button()
        Me.legendadataInicio = New System.Windows.Forms.Label()
        Me.dataInicio = New System.Windows.Forms.DateTimePicker()
        Me.legendadataFim = New System.Windows.Forms.Label()
        Me.dataFim = New System.Windows.Forms.DateTimePicker()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaAnulada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoListar)
        Me.painelTopo.Controls.Add(Me.botaoFechar)
        Me.painelTopo.Controls.Add(Me.legendadataInicio)
        Me.painelTopo.Controls.Add(Me.dataInicio)
        Me.painelTopo.Controls.Add(Me.legendadataFim)
        Me.painelTopo.Controls.Add(Me.dataFim)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(900, 104)
        Me.painelTopo.TabIndex = 0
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
        'botaoListar
        '
        Me.botaoListar.Location = New System.Drawing.Point(12, 70)
        Me.botaoListar.Name = "botaoListar"
        Me.botaoListar.Size = New System.Drawing.Size(150, 26)
        Me.botaoListar.TabIndex = 3
        Me.botaoListar.Text = "Listar"
        Me.botaoListar.UseVisualStyleBackColor = True
        '
        'botaoFechar
        '
        Me.botaoFechar.Location = New System.Drawing.Point(172, 70)
        Me.botaoFechar.Name = "botaoFechar"
        Me.botaoFechar.Size = New System.Drawing.Size(150, 26)
        Me.botaoFechar.TabIndex = 4
        Me.botaoFechar.Text = "Fechar"
        Me.botaoFechar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaDocumento, Me.colunaData, Me.colunaCliente, Me.colunaValor, Me.colunaUsuario, Me.colunaEstado, Me.colunaAnulada})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 104)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(900, 394)
        Me.tabela.TabIndex = 5
        '
        'colunaDocumento
        '
        Me.colunaDocumento.HeaderText = "Documento"
        Me.colunaDocumento.Name = "colunaDocumento"
        Me.colunaDocumento.ReadOnly = True
        Me.colunaDocumento.Width = 150
        '
        'colunaData
        '
        Me.colunaData.HeaderText = "Data"
        Me.colunaData.Name = "colunaData"
        Me.colunaData.ReadOnly = True
        Me.colunaData.Width = 90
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
        Me.colunaValor.HeaderText = "Valor líquido"
        Me.colunaValor.Name = "colunaValor"
        Me.colunaValor.ReadOnly = True
        Me.colunaValor.Width = 100
        '
        'colunaUsuario
        '
        Me.colunaUsuario.HeaderText = "Usuário"
        Me.colunaUsuario.Name = "colunaUsuario"
        Me.colunaUsuario.ReadOnly = True
        Me.colunaUsuario.Width = 100
        '
        'colunaEstado
        '
        Me.colunaEstado.HeaderText = "Estado"
        Me.colunaEstado.Name = "colunaEstado"
        Me.colunaEstado.ReadOnly = True
        Me.colunaEstado.Width = 90
        '
        'colunaAnulada
        '
        Me.colunaAnulada.HeaderText = "Anulada"
        Me.colunaAnulada.Name = "colunaAnulada"
        Me.colunaAnulada.ReadOnly = True
        Me.colunaAnulada.Width = 70
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeActividade, Me.rodapeActividade, Me.legendarodapeEhProforma, Me.rodapeEhProforma, Me.legendarodapeTotal, Me.rodapeTotal})
        Me.RODAPE.Location = New System.Drawing.Point(0, 498)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(900, 22)
        Me.RODAPE.TabIndex = 6
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeActividade
        '
        Me.legendarodapeActividade.Name = "legendarodapeActividade"
        Me.legendarodapeActividade.Text = "Actividade: "
        '
        'rodapeActividade
        '
        Me.rodapeActividade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeActividade.Name = "rodapeActividade"
        Me.rodapeActividade.Text = "-"
        '
        'legendarodapeEhProforma
        '
        Me.legendarodapeEhProforma.Name = "legendarodapeEhProforma"
        Me.legendarodapeEhProforma.Text = "Pró-forma: "
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Text = "False"
        '
        'legendarodapeTotal
        '
        Me.legendarodapeTotal.Name = "legendarodapeTotal"
        Me.legendarodapeTotal.Text = "Total: "
        '
        'rodapeTotal
        '
        Me.rodapeTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotal.Name = "rodapeTotal"
        Me.rodapeTotal.Text = "0"
        '
        'frm013RelatorioDoCaixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "frm013RelatorioDoCaixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Facturas emitidas"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoListar As System.Windows.Forms.Button
    Friend WithEvents botaoFechar As System.Windows.Forms.Button
    Friend WithEvents legendadataInicio As System.Windows.Forms.Label
    Friend WithEvents dataInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendadataFim As System.Windows.Forms.Label
    Friend WithEvents dataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaAnulada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotal As System.Windows.Forms.ToolStripStatusLabel
End Class
