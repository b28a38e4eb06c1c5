<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz02MenuSaft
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
        Me.botaoExportar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.botaoActualizar = New System.Windows.Forms.Button()
        Me.legendatextoAno = New System.Windows.Forms.Label()
        Me.textoAno = New System.Windows.Forms.TextBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDataRegisto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDataInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDataFim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaAno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaComentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoExportar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Controls.Add(Me.botaoActualizar)
        Me.painelTopo.Controls.Add(Me.legendatextoAno)
        Me.painelTopo.Controls.Add(Me.textoAno)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(760, 74)
        Me.painelTopo.TabIndex = 0
        '
        'legendatextoAno
        '
        Me.legendatextoAno.AutoSize = True
        Me.legendatextoAno.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoAno.Name = "legendatextoAno"
        Me.legendatextoAno.Text = "Ano fiscal:"
        '
        'textoAno
        '
        Me.textoAno.Location = New System.Drawing.Point(170, 12)
        Me.textoAno.Name = "textoAno"
        Me.textoAno.Size = New System.Drawing.Size(320, 22)
        Me.textoAno.TabIndex = 1
        '
        'botaoExportar
        '
        Me.botaoExportar.Location = New System.Drawing.Point(12, 40)
        Me.botaoExportar.Name = "botaoExportar"
        Me.botaoExportar.Size = New System.Drawing.Size(150, 26)
        Me.botaoExportar.TabIndex = 2
        Me.botaoExportar.Text = "Guardar cópia do ficheiro"
        Me.botaoExportar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(172, 40)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 3
        Me.botaoExcluir.Text = "Excluir registo"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'botaoActualizar
        '
        Me.botaoActualizar.Location = New System.Drawing.Point(332, 40)
        Me.botaoActualizar.Name = "botaoActualizar"
        Me.botaoActualizar.Size = New System.Drawing.Size(150, 26)
        Me.botaoActualizar.TabIndex = 4
        Me.botaoActualizar.Text = "Actualizar"
        Me.botaoActualizar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaDataRegisto, Me.colunaDataInicio, Me.colunaDataFim, Me.colunaMes, Me.colunaAno, Me.colunaUsuario, Me.colunaComentario})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 74)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(760, 324)
        Me.tabela.TabIndex = 5
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 90
        '
        'colunaDataRegisto
        '
        Me.colunaDataRegisto.HeaderText = "Registado em"
        Me.colunaDataRegisto.Name = "colunaDataRegisto"
        Me.colunaDataRegisto.ReadOnly = True
        Me.colunaDataRegisto.Width = 110
        '
        'colunaDataInicio
        '
        Me.colunaDataInicio.HeaderText = "Início"
        Me.colunaDataInicio.Name = "colunaDataInicio"
        Me.colunaDataInicio.ReadOnly = True
        Me.colunaDataInicio.Width = 100
        '
        'colunaDataFim
        '
        Me.colunaDataFim.HeaderText = "Fim"
        Me.colunaDataFim.Name = "colunaDataFim"
        Me.colunaDataFim.ReadOnly = True
        Me.colunaDataFim.Width = 100
        '
        'colunaMes
        '
        Me.colunaMes.HeaderText = "Mês"
        Me.colunaMes.Name = "colunaMes"
        Me.colunaMes.ReadOnly = True
        Me.colunaMes.Width = 50
        '
        'colunaAno
        '
        Me.colunaAno.HeaderText = "Ano"
        Me.colunaAno.Name = "colunaAno"
        Me.colunaAno.ReadOnly = True
        Me.colunaAno.Width = 60
        '
        'colunaUsuario
        '
        Me.colunaUsuario.HeaderText = "Usuário"
        Me.colunaUsuario.Name = "colunaUsuario"
        Me.colunaUsuario.ReadOnly = True
        Me.colunaUsuario.Width = 100
        '
        'colunaComentario
        '
        Me.colunaComentario.HeaderText = "Comentário"
        Me.colunaComentario.Name = "colunaComentario"
        Me.colunaComentario.ReadOnly = True
        Me.colunaComentario.Width = 220
        '
        'Fz02MenuSaft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(760, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "Fz02MenuSaft"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoExportar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents botaoActualizar As System.Windows.Forms.Button
    Friend WithEvents legendatextoAno As System.Windows.Forms.Label
    Friend WithEvents textoAno As System.Windows.Forms.TextBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDataRegisto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDataInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDataFim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaAno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaComentario As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
