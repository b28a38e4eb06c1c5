<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEscolherEndereco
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
        Me.botaoEscolher = New System.Windows.Forms.Button()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaEndereco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaPadrao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendarodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoEscolher)
        Me.painelTopo.Controls.Add(Me.botaoCancelar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(760, 44)
        Me.painelTopo.TabIndex = 0
        '
        'botaoEscolher
        '
        Me.botaoEscolher.Location = New System.Drawing.Point(12, 10)
        Me.botaoEscolher.Name = "botaoEscolher"
        Me.botaoEscolher.Size = New System.Drawing.Size(150, 26)
        Me.botaoEscolher.TabIndex = 1
        Me.botaoEscolher.Text = "Escolher"
        Me.botaoEscolher.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Location = New System.Drawing.Point(172, 10)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(150, 26)
        Me.botaoCancelar.TabIndex = 2
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaEndereco, Me.colunaPadrao})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 44)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(760, 294)
        Me.tabela.TabIndex = 3
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 90
        '
        'colunaEndereco
        '
        Me.colunaEndereco.HeaderText = "Endereço"
        Me.colunaEndereco.Name = "colunaEndereco"
        Me.colunaEndereco.ReadOnly = True
        Me.colunaEndereco.Width = 480
        '
        'colunaPadrao
        '
        Me.colunaPadrao.HeaderText = "Padrão"
        Me.colunaPadrao.Name = "colunaPadrao"
        Me.colunaPadrao.ReadOnly = True
        Me.colunaPadrao.Width = 60
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoEntidade, Me.rodapeCodigoEntidade, Me.legendarodapeCodigoCliente, Me.rodapeCodigoCliente})
        Me.RODAPE.Location = New System.Drawing.Point(0, 338)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(760, 22)
        Me.RODAPE.TabIndex = 4
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeCodigoEntidade
        '
        Me.legendarodapeCodigoEntidade.Name = "legendarodapeCodigoEntidade"
        Me.legendarodapeCodigoEntidade.Text = "Entidade: "
        '
        'rodapeCodigoEntidade
        '
        Me.rodapeCodigoEntidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoEntidade.Name = "rodapeCodigoEntidade"
        Me.rodapeCodigoEntidade.Text = "Cliente"
        '
        'legendarodapeCodigoCliente
        '
        Me.legendarodapeCodigoCliente.Name = "legendarodapeCodigoCliente"
        Me.legendarodapeCodigoCliente.Text = "Código: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Text = "-"
        '
        'FrmEscolherEndereco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 360)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "FrmEscolherEndereco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escolher o endereço"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoEscolher As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaEndereco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaPadrao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendarodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
End Class
