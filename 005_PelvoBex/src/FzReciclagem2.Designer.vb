<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzReciclagem2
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
        Me.botaoRestaurar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoActualizar = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeNomeDaEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeDaEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeNomeTabela = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeTabela = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeChavePrimaria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeChavePrimaria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeCampoAdicional = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCampoAdicional = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoRestaurar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Controls.Add(Me.botaoActualizar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(760, 44)
        Me.painelTopo.TabIndex = 0
        '
        'botaoRestaurar
        '
        Me.botaoRestaurar.Location = New System.Drawing.Point(12, 10)
        Me.botaoRestaurar.Name = "botaoRestaurar"
        Me.botaoRestaurar.Size = New System.Drawing.Size(150, 26)
        Me.botaoRestaurar.TabIndex = 1
        Me.botaoRestaurar.Text = "Restaurar"
        Me.botaoRestaurar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(172, 10)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 2
        Me.botaoExcluir.Text = "Excluir definitivamente"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'botaoActualizar
        '
        Me.botaoActualizar.Location = New System.Drawing.Point(332, 10)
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
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaNumero, Me.colunaCodigo, Me.colunaNome})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 44)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(760, 354)
        Me.tabela.TabIndex = 4
        '
        'colunaNumero
        '
        Me.colunaNumero.HeaderText = "Nº"
        Me.colunaNumero.Name = "colunaNumero"
        Me.colunaNumero.ReadOnly = True
        Me.colunaNumero.Width = 60
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 140
        '
        'colunaNome
        '
        Me.colunaNome.HeaderText = "Designação"
        Me.colunaNome.Name = "colunaNome"
        Me.colunaNome.ReadOnly = True
        Me.colunaNome.Width = 400
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeNomeDaEntidade, Me.rodapeNomeDaEntidade, Me.legendarodapeNomeTabela, Me.rodapeNomeTabela, Me.legendarodapeChavePrimaria, Me.rodapeChavePrimaria, Me.legendarodapeCampoAdicional, Me.rodapeCampoAdicional})
        Me.RODAPE.Location = New System.Drawing.Point(0, 398)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(760, 22)
        Me.RODAPE.TabIndex = 5
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeNomeDaEntidade
        '
        Me.legendarodapeNomeDaEntidade.Name = "legendarodapeNomeDaEntidade"
        Me.legendarodapeNomeDaEntidade.Text = "Entidade: "
        '
        'rodapeNomeDaEntidade
        '
        Me.rodapeNomeDaEntidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeDaEntidade.Name = "rodapeNomeDaEntidade"
        Me.rodapeNomeDaEntidade.Text = "-"
        '
        'legendarodapeNomeTabela
        '
        Me.legendarodapeNomeTabela.Name = "legendarodapeNomeTabela"
        Me.legendarodapeNomeTabela.Text = "Tabela: "
        '
        'rodapeNomeTabela
        '
        Me.rodapeNomeTabela.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeTabela.Name = "rodapeNomeTabela"
        Me.rodapeNomeTabela.Text = "-"
        '
        'legendarodapeChavePrimaria
        '
        Me.legendarodapeChavePrimaria.Name = "legendarodapeChavePrimaria"
        Me.legendarodapeChavePrimaria.Text = "Chave: "
        '
        'rodapeChavePrimaria
        '
        Me.rodapeChavePrimaria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeChavePrimaria.Name = "rodapeChavePrimaria"
        Me.rodapeChavePrimaria.Text = "-"
        '
        'legendarodapeCampoAdicional
        '
        Me.legendarodapeCampoAdicional.Name = "legendarodapeCampoAdicional"
        Me.legendarodapeCampoAdicional.Text = "Campo: "
        '
        'rodapeCampoAdicional
        '
        Me.rodapeCampoAdicional.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCampoAdicional.Name = "rodapeCampoAdicional"
        Me.rodapeCampoAdicional.Text = "-"
        '
        'FzReciclagem2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(760, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FzReciclagem2"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoRestaurar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoActualizar As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeNomeDaEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeDaEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeNomeTabela As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeTabela As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeChavePrimaria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeChavePrimaria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeCampoAdicional As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCampoAdicional As System.Windows.Forms.ToolStripStatusLabel
End Class
