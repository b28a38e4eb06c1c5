<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCandidatoLista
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
        Me.colunaNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaGenero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaIdade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeTotalCandidatos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalCandidatos = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.painelTopo.Size = New System.Drawing.Size(760, 44)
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
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaNumero, Me.colunaCodigo, Me.colunaNome, Me.colunaCategoria, Me.colunaGenero, Me.colunaIdade})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 44)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(760, 414)
        Me.tabela.TabIndex = 2
        '
        'colunaNumero
        '
        Me.colunaNumero.HeaderText = "Nº"
        Me.colunaNumero.Name = "colunaNumero"
        Me.colunaNumero.ReadOnly = True
        Me.colunaNumero.Width = 50
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 90
        '
        'colunaNome
        '
        Me.colunaNome.HeaderText = "Nome completo"
        Me.colunaNome.Name = "colunaNome"
        Me.colunaNome.ReadOnly = True
        Me.colunaNome.Width = 250
        '
        'colunaCategoria
        '
        Me.colunaCategoria.HeaderText = "Categoria"
        Me.colunaCategoria.Name = "colunaCategoria"
        Me.colunaCategoria.ReadOnly = True
        Me.colunaCategoria.Width = 140
        '
        'colunaGenero
        '
        Me.colunaGenero.HeaderText = "Género"
        Me.colunaGenero.Name = "colunaGenero"
        Me.colunaGenero.ReadOnly = True
        Me.colunaGenero.Width = 80
        '
        'colunaIdade
        '
        Me.colunaIdade.HeaderText = "Idade"
        Me.colunaIdade.Name = "colunaIdade"
        Me.colunaIdade.ReadOnly = True
        Me.colunaIdade.Width = 60
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeTotalCandidatos, Me.rodapeTotalCandidatos})
        Me.RODAPE.Location = New System.Drawing.Point(0, 458)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(760, 22)
        Me.RODAPE.TabIndex = 3
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeTotalCandidatos
        '
        Me.legendarodapeTotalCandidatos.Name = "legendarodapeTotalCandidatos"
        Me.legendarodapeTotalCandidatos.Text = "Candidatos: "
        '
        'rodapeTotalCandidatos
        '
        Me.rodapeTotalCandidatos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalCandidatos.Name = "rodapeTotalCandidatos"
        Me.rodapeTotalCandidatos.Text = "0"
        '
        'FrmCandidatoLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrmCandidatoLista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mapa de candidatos"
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
    Friend WithEvents colunaNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaGenero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaIdade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeTotalCandidatos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalCandidatos As System.Windows.Forms.ToolStripStatusLabel
End Class
