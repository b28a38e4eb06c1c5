<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz02MenuClientesKilapieiros
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.botaoVerDetalhes = New System.Windows.Forms.Button()
        Me.botaoActualizar = New System.Windows.Forms.Button()
        Me.legendaselectorMostrarTodas = New System.Windows.Forms.Label()
        Me.selectorMostrarTodas = New System.Windows.Forms.CheckBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaLimite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaResidual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeTotalEmDivida = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalEmDivida = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoVerDetalhes)
        Me.painelTopo.Controls.Add(Me.botaoActualizar)
        Me.painelTopo.Controls.Add(Me.legendaselectorMostrarTodas)
        Me.painelTopo.Controls.Add(Me.selectorMostrarTodas)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(900, 74)
        Me.painelTopo.TabIndex = 0
        '
        'legendaselectorMostrarTodas
        '
        Me.legendaselectorMostrarTodas.AutoSize = True
        Me.legendaselectorMostrarTodas.Location = New System.Drawing.Point(12, 15)
        Me.legendaselectorMostrarTodas.Name = "legendaselectorMostrarTodas"
        Me.legendaselectorMostrarTodas.Text = "Mostrar também as pagas e anuladas"
        '
        'selectorMostrarTodas
        '
        Me.selectorMostrarTodas.Location = New System.Drawing.Point(170, 12)
        Me.selectorMostrarTodas.Name = "selectorMostrarTodas"
        Me.selectorMostrarTodas.Size = New System.Drawing.Size(320, 22)
        Me.selectorMostrarTodas.TabIndex = 1
        '
        'botaoVerDetalhes
        '
        Me.botaoVerDetalhes.Location = New System.Drawing.Point(12, 40)
        Me.botaoVerDetalhes.Name = "botaoVerDetalhes"
        Me.botaoVerDetalhes.Size = New System.Drawing.Size(150, 26)
        Me.botaoVerDetalhes.TabIndex = 2
        Me.botaoVerDetalhes.Text = "Ver detalhes"
        Me.botaoVerDetalhes.UseVisualStyleBackColor = True
        '
        'botaoActualizar
        '
        Me.botaoActualizar.Location = New System.Drawing.Point(172, 40)
        Me.botaoActualizar.Name = "botaoActualizar"
        Me.botaoActualizar.Size = New System.Drawing.Size(150, 26)
        Me.botaoActualizar.TabIndex = 3
        Me.botaoActualizar.Text = "Actualizar"
        Me.botaoActualizar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaCliente, Me.colunaDocumento, Me.colunaData, Me.colunaLimite, Me.colunaValor, Me.colunaResidual, Me.colunaEstado})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 74)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(900, 324)
        Me.tabela.TabIndex = 4
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Dívida"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 90
        '
        'colunaCliente
        '
        Me.colunaCliente.HeaderText = "Cliente"
        Me.colunaCliente.Name = "colunaCliente"
        Me.colunaCliente.ReadOnly = True
        Me.colunaCliente.Width = 200
        '
        'colunaDocumento
        '
        Me.colunaDocumento.HeaderText = "Documento"
        Me.colunaDocumento.Name = "colunaDocumento"
        Me.colunaDocumento.ReadOnly = True
        Me.colunaDocumento.Width = 140
        '
        'colunaData
        '
        Me.colunaData.HeaderText = "Data"
        Me.colunaData.Name = "colunaData"
        Me.colunaData.ReadOnly = True
        Me.colunaData.Width = 90
        '
        'colunaLimite
        '
        Me.colunaLimite.HeaderText = "Data limite"
        Me.colunaLimite.Name = "colunaLimite"
        Me.colunaLimite.ReadOnly = True
        Me.colunaLimite.Width = 90
        '
        'colunaValor
        '
        Me.colunaValor.HeaderText = "Valor"
        Me.colunaValor.Name = "colunaValor"
        Me.colunaValor.ReadOnly = True
        Me.colunaValor.Width = 100
        '
        'colunaResidual
        '
        Me.colunaResidual.HeaderText = "Por pagar"
        Me.colunaResidual.Name = "colunaResidual"
        Me.colunaResidual.ReadOnly = True
        Me.colunaResidual.Width = 100
        '
        'colunaEstado
        '
        Me.colunaEstado.HeaderText = "Estado"
        Me.colunaEstado.Name = "colunaEstado"
        Me.colunaEstado.ReadOnly = True
        Me.colunaEstado.Width = 90
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeTotalEmDivida, Me.rodapeTotalEmDivida})
        Me.RODAPE.Location = New System.Drawing.Point(0, 398)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(900, 22)
        Me.RODAPE.TabIndex = 5
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeTotalEmDivida
        '
        Me.legendarodapeTotalEmDivida.Name = "legendarodapeTotalEmDivida"
        Me.legendarodapeTotalEmDivida.Text = "Total por receber: "
        '
        'rodapeTotalEmDivida
        '
        Me.rodapeTotalEmDivida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalEmDivida.Name = "rodapeTotalEmDivida"
        Me.rodapeTotalEmDivida.Text = "0"
        '
        'Fz02MenuClientesKilapieiros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(900, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "Fz02MenuClientesKilapieiros"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoVerDetalhes As System.Windows.Forms.Button
    Friend WithEvents botaoActualizar As System.Windows.Forms.Button
    Friend WithEvents legendaselectorMostrarTodas As System.Windows.Forms.Label
    Friend WithEvents selectorMostrarTodas As System.Windows.Forms.CheckBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaLimite As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaResidual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeTotalEmDivida As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalEmDivida As System.Windows.Forms.ToolStripStatusLabel
End Class
