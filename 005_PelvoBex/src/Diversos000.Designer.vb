<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Diversos000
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
        Me.legendatextoHistorico = New System.Windows.Forms.Label()
        Me.textoHistorico = New System.Windows.Forms.TextBox()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoLancar = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaConta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesignacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaOperacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDebito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeDebito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendatextoHistorico)
        Me.painelTopo.Controls.Add(Me.textoHistorico)
        Me.painelTopo.Controls.Add(Me.botaoAdicionar)
        Me.painelTopo.Controls.Add(Me.botaoEditar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Controls.Add(Me.botaoLancar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendatextoHistorico
        '
        Me.legendatextoHistorico.AutoSize = True
        Me.legendatextoHistorico.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoHistorico.Name = "legendatextoHistorico"
        Me.legendatextoHistorico.Text = "Histórico:"
        '
        'textoHistorico
        '
        Me.textoHistorico.Location = New System.Drawing.Point(170, 12)
        Me.textoHistorico.Name = "textoHistorico"
        Me.textoHistorico.Size = New System.Drawing.Size(320, 22)
        Me.textoHistorico.TabIndex = 1
        Me.textoHistorico.Text = "Lançamentos diversos"
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Location = New System.Drawing.Point(12, 42)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(150, 26)
        Me.botaoAdicionar.TabIndex = 2
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'botaoEditar
        '
        Me.botaoEditar.Location = New System.Drawing.Point(172, 42)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(150, 26)
        Me.botaoEditar.TabIndex = 3
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(332, 42)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 4
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'botaoLancar
        '
        Me.botaoLancar.Location = New System.Drawing.Point(492, 42)
        Me.botaoLancar.Name = "botaoLancar"
        Me.botaoLancar.Size = New System.Drawing.Size(150, 26)
        Me.botaoLancar.TabIndex = 5
        Me.botaoLancar.Text = "Lançar"
        Me.botaoLancar.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 80)
        Me.painelTopo.TabIndex = 0
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaConta, Me.colunaDesignacao, Me.colunaOperacao, Me.colunaDebito, Me.colunaCredito})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 80)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 300)
        Me.tabela.TabIndex = 6
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 120
        '
        'colunaConta
        '
        Me.colunaConta.HeaderText = "Conta"
        Me.colunaConta.Name = "colunaConta"
        Me.colunaConta.ReadOnly = True
        Me.colunaConta.Width = 120
        '
        'colunaDesignacao
        '
        Me.colunaDesignacao.HeaderText = "Designação"
        Me.colunaDesignacao.Name = "colunaDesignacao"
        Me.colunaDesignacao.ReadOnly = True
        Me.colunaDesignacao.Width = 120
        '
        'colunaOperacao
        '
        Me.colunaOperacao.HeaderText = "Operação"
        Me.colunaOperacao.Name = "colunaOperacao"
        Me.colunaOperacao.ReadOnly = True
        Me.colunaOperacao.Width = 120
        '
        'colunaDebito
        '
        Me.colunaDebito.HeaderText = "Débito"
        Me.colunaDebito.Name = "colunaDebito"
        Me.colunaDebito.ReadOnly = True
        Me.colunaDebito.Width = 120
        '
        'colunaCredito
        '
        Me.colunaCredito.HeaderText = "Crédito"
        Me.colunaCredito.Name = "colunaCredito"
        Me.colunaCredito.ReadOnly = True
        Me.colunaCredito.Width = 120
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeDebito, Me.rodapeCredito})
        Me.rodape.Location = New System.Drawing.Point(0, 478)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(820, 22)
        Me.rodape.TabIndex = 7
        '
        'rodapeDebito
        '
        Me.rodapeDebito.Name = "rodapeDebito"
        Me.rodapeDebito.Text = "0"
        '
        'rodapeCredito
        '
        Me.rodapeCredito.Name = "rodapeCredito"
        Me.rodapeCredito.Text = "0"
        '
        'Diversos000
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "Diversos000"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LANÇAMENTOS DIVERSOS"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendatextoHistorico As System.Windows.Forms.Label
    Friend WithEvents textoHistorico As System.Windows.Forms.TextBox
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoLancar As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaConta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesignacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaOperacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDebito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCredito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeDebito As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCredito As System.Windows.Forms.ToolStripStatusLabel
End Class
