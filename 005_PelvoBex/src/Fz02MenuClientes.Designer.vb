<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz02MenuClientes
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
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.botaoEditar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoActualizar = New System.Windows.Forms.Button()
        Me.legendatextoPesquisa = New System.Windows.Forms.Label()
        Me.textoPesquisa = New System.Windows.Forms.TextBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaContribuinte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTelefones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoNovo)
        Me.painelTopo.Controls.Add(Me.botaoEditar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Controls.Add(Me.botaoActualizar)
        Me.painelTopo.Controls.Add(Me.legendatextoPesquisa)
        Me.painelTopo.Controls.Add(Me.textoPesquisa)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(760, 74)
        Me.painelTopo.TabIndex = 0
        '
        'legendatextoPesquisa
        '
        Me.legendatextoPesquisa.AutoSize = True
        Me.legendatextoPesquisa.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoPesquisa.Name = "legendatextoPesquisa"
        Me.legendatextoPesquisa.Text = "Pesquisar por nome:"
        '
        'textoPesquisa
        '
        Me.textoPesquisa.Location = New System.Drawing.Point(170, 12)
        Me.textoPesquisa.Name = "textoPesquisa"
        Me.textoPesquisa.Size = New System.Drawing.Size(320, 22)
        Me.textoPesquisa.TabIndex = 1
        '
        'botaoNovo
        '
        Me.botaoNovo.Location = New System.Drawing.Point(12, 40)
        Me.botaoNovo.Name = "botaoNovo"
        Me.botaoNovo.Size = New System.Drawing.Size(150, 26)
        Me.botaoNovo.TabIndex = 2
        Me.botaoNovo.Text = "Novo"
        Me.botaoNovo.UseVisualStyleBackColor = True
        '
        'botaoEditar
        '
        Me.botaoEditar.Location = New System.Drawing.Point(172, 40)
        Me.botaoEditar.Name = "botaoEditar"
        Me.botaoEditar.Size = New System.Drawing.Size(150, 26)
        Me.botaoEditar.TabIndex = 3
        Me.botaoEditar.Text = "Editar"
        Me.botaoEditar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(332, 40)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 4
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'botaoActualizar
        '
        Me.botaoActualizar.Location = New System.Drawing.Point(492, 40)
        Me.botaoActualizar.Name = "botaoActualizar"
        Me.botaoActualizar.Size = New System.Drawing.Size(150, 26)
        Me.botaoActualizar.TabIndex = 5
        Me.botaoActualizar.Text = "Actualizar"
        Me.botaoActualizar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaNome, Me.colunaCategoria, Me.colunaContribuinte, Me.colunaTelefones, Me.colunaEmail})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 74)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(760, 324)
        Me.tabela.TabIndex = 6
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
        Me.colunaNome.HeaderText = "Nome"
        Me.colunaNome.Name = "colunaNome"
        Me.colunaNome.ReadOnly = True
        Me.colunaNome.Width = 220
        '
        'colunaCategoria
        '
        Me.colunaCategoria.HeaderText = "Categoria"
        Me.colunaCategoria.Name = "colunaCategoria"
        Me.colunaCategoria.ReadOnly = True
        Me.colunaCategoria.Width = 120
        '
        'colunaContribuinte
        '
        Me.colunaContribuinte.HeaderText = "Contribuinte"
        Me.colunaContribuinte.Name = "colunaContribuinte"
        Me.colunaContribuinte.ReadOnly = True
        Me.colunaContribuinte.Width = 110
        '
        'colunaTelefones
        '
        Me.colunaTelefones.HeaderText = "Telefones"
        Me.colunaTelefones.Name = "colunaTelefones"
        Me.colunaTelefones.ReadOnly = True
        Me.colunaTelefones.Width = 130
        '
        'colunaEmail
        '
        Me.colunaEmail.HeaderText = "Email"
        Me.colunaEmail.Name = "colunaEmail"
        Me.colunaEmail.ReadOnly = True
        Me.colunaEmail.Width = 150
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeEntidade, Me.rodapeEntidade})
        Me.RODAPE.Location = New System.Drawing.Point(0, 398)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(760, 22)
        Me.RODAPE.TabIndex = 7
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeEntidade
        '
        Me.legendarodapeEntidade.Name = "legendarodapeEntidade"
        Me.legendarodapeEntidade.Text = "Entidade: "
        '
        'rodapeEntidade
        '
        Me.rodapeEntidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEntidade.Name = "rodapeEntidade"
        Me.rodapeEntidade.Text = "Cliente"
        '
        'Fz02MenuClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(760, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "Fz02MenuClientes"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoNovo As System.Windows.Forms.Button
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoActualizar As System.Windows.Forms.Button
    Friend WithEvents legendatextoPesquisa As System.Windows.Forms.Label
    Friend WithEvents textoPesquisa As System.Windows.Forms.TextBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaContribuinte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTelefones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
End Class
