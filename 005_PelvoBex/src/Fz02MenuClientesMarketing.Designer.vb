<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz02MenuClientesMarketing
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
        Me.botaoActualizar = New System.Windows.Forms.Button()
        Me.legendatextoIntervalo = New System.Windows.Forms.Label()
        Me.textoIntervalo = New System.Windows.Forms.TextBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTelefone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSituacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaUltima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaProxima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoActualizar)
        Me.painelTopo.Controls.Add(Me.legendatextoIntervalo)
        Me.painelTopo.Controls.Add(Me.textoIntervalo)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 80)
        Me.painelTopo.TabIndex = 0
        'legendatextoIntervalo
        Me.legendatextoIntervalo.AutoSize = True
        Me.legendatextoIntervalo.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoIntervalo.Name = "legendatextoIntervalo"
        Me.legendatextoIntervalo.Text = "Contactar a cada (dias):"
        'textoIntervalo
        Me.textoIntervalo.Location = New System.Drawing.Point(170, 12)
        Me.textoIntervalo.Name = "textoIntervalo"
        Me.textoIntervalo.Size = New System.Drawing.Size(320, 22)
        Me.textoIntervalo.TabIndex = 1
        'botaoActualizar
        Me.botaoActualizar.Location = New System.Drawing.Point(12, 46)
        Me.botaoActualizar.Name = "botaoActualizar"
        Me.botaoActualizar.Size = New System.Drawing.Size(150, 26)
        Me.botaoActualizar.TabIndex = 2
        Me.botaoActualizar.Text = "Actualizar"
        Me.botaoActualizar.UseVisualStyleBackColor = True
        'tabela
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaNome, Me.colunaTelefone, Me.colunaSituacao, Me.colunaUltima, Me.colunaProxima, Me.colunaDias})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 80)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 260)
        Me.tabela.TabIndex = 3
        'colunaCodigo
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 90
        'colunaNome
        Me.colunaNome.HeaderText = "Cliente"
        Me.colunaNome.Name = "colunaNome"
        Me.colunaNome.ReadOnly = True
        Me.colunaNome.Width = 240
        'colunaTelefone
        Me.colunaTelefone.HeaderText = "Telefone"
        Me.colunaTelefone.Name = "colunaTelefone"
        Me.colunaTelefone.ReadOnly = True
        Me.colunaTelefone.Width = 120
        'colunaSituacao
        Me.colunaSituacao.HeaderText = "Situação"
        Me.colunaSituacao.Name = "colunaSituacao"
        Me.colunaSituacao.ReadOnly = True
        Me.colunaSituacao.Width = 120
        'colunaUltima
        Me.colunaUltima.HeaderText = "Última conversa"
        Me.colunaUltima.Name = "colunaUltima"
        Me.colunaUltima.ReadOnly = True
        Me.colunaUltima.Width = 120
        'colunaProxima
        Me.colunaProxima.HeaderText = "Próxima conversa"
        Me.colunaProxima.Name = "colunaProxima"
        Me.colunaProxima.ReadOnly = True
        Me.colunaProxima.Width = 120
        'colunaDias
        Me.colunaDias.HeaderText = "Dias restantes"
        Me.colunaDias.Name = "colunaDias"
        Me.colunaDias.ReadOnly = True
        Me.colunaDias.Width = 90
        'Fz02MenuClientesMarketing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(820, 360)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "Fz02MenuClientesMarketing"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoActualizar As System.Windows.Forms.Button
    Friend WithEvents legendatextoIntervalo As System.Windows.Forms.Label
    Friend WithEvents textoIntervalo As System.Windows.Forms.TextBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTelefone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSituacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaUltima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaProxima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDias As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
