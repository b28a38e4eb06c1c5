<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm02Categoria04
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
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.legendatextoDesignacao = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.legendatextoSalarioHora = New System.Windows.Forms.Label()
        Me.textoSalarioHora = New System.Windows.Forms.TextBox()
        Me.legendatextoHorasPorDia = New System.Windows.Forms.Label()
        Me.textoHorasPorDia = New System.Windows.Forms.TextBox()
        Me.legendatextoDiasPorMes = New System.Windows.Forms.Label()
        Me.textoDiasPorMes = New System.Windows.Forms.TextBox()
        Me.legendatextoTaxaHoraExtra = New System.Windows.Forms.Label()
        Me.textoTaxaHoraExtra = New System.Windows.Forms.TextBox()
        Me.legendatextoExperiencia = New System.Windows.Forms.Label()
        Me.textoExperiencia = New System.Windows.Forms.TextBox()
        Me.legendatextoIdadeMinima = New System.Windows.Forms.Label()
        Me.textoIdadeMinima = New System.Windows.Forms.TextBox()
        Me.legendatextoIdadeMaxima = New System.Windows.Forms.Label()
        Me.textoIdadeMaxima = New System.Windows.Forms.TextBox()
        Me.legendatextoHoraEntrada = New System.Windows.Forms.Label()
        Me.textoHoraEntrada = New System.Windows.Forms.TextBox()
        Me.legendatextoMinutoEntrada = New System.Windows.Forms.Label()
        Me.textoMinutoEntrada = New System.Windows.Forms.TextBox()
        Me.legendatextoHoraSaida = New System.Windows.Forms.Label()
        Me.textoHoraSaida = New System.Windows.Forms.TextBox()
        Me.legendatextoMinutoSaida = New System.Windows.Forms.Label()
        Me.textoMinutoSaida = New System.Windows.Forms.TextBox()
        Me.legendatextoMinutosDeTrabalho = New System.Windows.Forms.Label()
        Me.textoMinutosDeTrabalho = New System.Windows.Forms.TextBox()
        Me.legendatextoComentario = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.TextBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDesignacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSalarioMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaHorasPorDia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDiasPorMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoAdicionar)
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Controls.Add(Me.legendatextoDesignacao)
        Me.painelTopo.Controls.Add(Me.textoDesignacao)
        Me.painelTopo.Controls.Add(Me.legendatextoSalarioHora)
        Me.painelTopo.Controls.Add(Me.textoSalarioHora)
        Me.painelTopo.Controls.Add(Me.legendatextoHorasPorDia)
        Me.painelTopo.Controls.Add(Me.textoHorasPorDia)
        Me.painelTopo.Controls.Add(Me.legendatextoDiasPorMes)
        Me.painelTopo.Controls.Add(Me.textoDiasPorMes)
        Me.painelTopo.Controls.Add(Me.legendatextoTaxaHoraExtra)
        Me.painelTopo.Controls.Add(Me.textoTaxaHoraExtra)
        Me.painelTopo.Controls.Add(Me.legendatextoExperiencia)
        Me.painelTopo.Controls.Add(Me.textoExperiencia)
        Me.painelTopo.Controls.Add(Me.legendatextoIdadeMinima)
        Me.painelTopo.Controls.Add(Me.textoIdadeMinima)
        Me.painelTopo.Controls.Add(Me.legendatextoIdadeMaxima)
        Me.painelTopo.Controls.Add(Me.textoIdadeMaxima)
        Me.painelTopo.Controls.Add(Me.legendatextoHoraEntrada)
        Me.painelTopo.Controls.Add(Me.textoHoraEntrada)
        Me.painelTopo.Controls.Add(Me.legendatextoMinutoEntrada)
        Me.painelTopo.Controls.Add(Me.textoMinutoEntrada)
        Me.painelTopo.Controls.Add(Me.legendatextoHoraSaida)
        Me.painelTopo.Controls.Add(Me.textoHoraSaida)
        Me.painelTopo.Controls.Add(Me.legendatextoMinutoSaida)
        Me.painelTopo.Controls.Add(Me.textoMinutoSaida)
        Me.painelTopo.Controls.Add(Me.legendatextoMinutosDeTrabalho)
        Me.painelTopo.Controls.Add(Me.textoMinutosDeTrabalho)
        Me.painelTopo.Controls.Add(Me.legendatextoComentario)
        Me.painelTopo.Controls.Add(Me.textoComentario)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 464)
        Me.painelTopo.TabIndex = 0
        '
        'legendatextoDesignacao
        '
        Me.legendatextoDesignacao.AutoSize = True
        Me.legendatextoDesignacao.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoDesignacao.Name = "legendatextoDesignacao"
        Me.legendatextoDesignacao.Text = "Designação:"
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Location = New System.Drawing.Point(170, 12)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(320, 22)
        Me.textoDesignacao.TabIndex = 1
        '
        'legendatextoSalarioHora
        '
        Me.legendatextoSalarioHora.AutoSize = True
        Me.legendatextoSalarioHora.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoSalarioHora.Name = "legendatextoSalarioHora"
        Me.legendatextoSalarioHora.Text = "Salário por hora:"
        '
        'textoSalarioHora
        '
        Me.textoSalarioHora.Location = New System.Drawing.Point(170, 42)
        Me.textoSalarioHora.Name = "textoSalarioHora"
        Me.textoSalarioHora.Size = New System.Drawing.Size(320, 22)
        Me.textoSalarioHora.TabIndex = 2
        '
        'legendatextoHorasPorDia
        '
        Me.legendatextoHorasPorDia.AutoSize = True
        Me.legendatextoHorasPorDia.Location = New System.Drawing.Point(12, 75)
        Me.legendatextoHorasPorDia.Name = "legendatextoHorasPorDia"
        Me.legendatextoHorasPorDia.Text = "Horas por dia:"
        '
        'textoHorasPorDia
        '
        Me.textoHorasPorDia.Location = New System.Drawing.Point(170, 72)
        Me.textoHorasPorDia.Name = "textoHorasPorDia"
        Me.textoHorasPorDia.Size = New System.Drawing.Size(320, 22)
        Me.textoHorasPorDia.TabIndex = 3
        '
        'legendatextoDiasPorMes
        '
        Me.legendatextoDiasPorMes.AutoSize = True
        Me.legendatextoDiasPorMes.Location = New System.Drawing.Point(12, 105)
        Me.legendatextoDiasPorMes.Name = "legendatextoDiasPorMes"
        Me.legendatextoDiasPorMes.Text = "Dias por mês:"
        '
        'textoDiasPorMes
        '
        Me.textoDiasPorMes.Location = New System.Drawing.Point(170, 102)
        Me.textoDiasPorMes.Name = "textoDiasPorMes"
        Me.textoDiasPorMes.Size = New System.Drawing.Size(320, 22)
        Me.textoDiasPorMes.TabIndex = 4
        '
        'legendatextoTaxaHoraExtra
        '
        Me.legendatextoTaxaHoraExtra.AutoSize = True
        Me.legendatextoTaxaHoraExtra.Location = New System.Drawing.Point(12, 135)
        Me.legendatextoTaxaHoraExtra.Name = "legendatextoTaxaHoraExtra"
        Me.legendatextoTaxaHoraExtra.Text = "Taxa da hora extra:"
        '
        'textoTaxaHoraExtra
        '
        Me.textoTaxaHoraExtra.Location = New System.Drawing.Point(170, 132)
        Me.textoTaxaHoraExtra.Name = "textoTaxaHoraExtra"
        Me.textoTaxaHoraExtra.Size = New System.Drawing.Size(320, 22)
        Me.textoTaxaHoraExtra.TabIndex = 5
        '
        'legendatextoExperiencia
        '
        Me.legendatextoExperiencia.AutoSize = True
        Me.legendatextoExperiencia.Location = New System.Drawing.Point(12, 165)
        Me.legendatextoExperiencia.Name = "legendatextoExperiencia"
        Me.legendatextoExperiencia.Text = "Experiência mínima:"
        '
        'textoExperiencia
        '
        Me.textoExperiencia.Location = New System.Drawing.Point(170, 162)
        Me.textoExperiencia.Name = "textoExperiencia"
        Me.textoExperiencia.Size = New System.Drawing.Size(320, 22)
        Me.textoExperiencia.TabIndex = 6
        '
        'legendatextoIdadeMinima
        '
        Me.legendatextoIdadeMinima.AutoSize = True
        Me.legendatextoIdadeMinima.Location = New System.Drawing.Point(12, 195)
        Me.legendatextoIdadeMinima.Name = "legendatextoIdadeMinima"
        Me.legendatextoIdadeMinima.Text = "Idade mínima:"
        '
        'textoIdadeMinima
        '
        Me.textoIdadeMinima.Location = New System.Drawing.Point(170, 192)
        Me.textoIdadeMinima.Name = "textoIdadeMinima"
        Me.textoIdadeMinima.Size = New System.Drawing.Size(320, 22)
        Me.textoIdadeMinima.TabIndex = 7
        '
        'legendatextoIdadeMaxima
        '
        Me.legendatextoIdadeMaxima.AutoSize = True
        Me.legendatextoIdadeMaxima.Location = New System.Drawing.Point(12, 225)
        Me.legendatextoIdadeMaxima.Name = "legendatextoIdadeMaxima"
        Me.legendatextoIdadeMaxima.Text = "Idade máxima:"
        '
        'textoIdadeMaxima
        '
        Me.textoIdadeMaxima.Location = New System.Drawing.Point(170, 222)
        Me.textoIdadeMaxima.Name = "textoIdadeMaxima"
        Me.textoIdadeMaxima.Size = New System.Drawing.Size(320, 22)
        Me.textoIdadeMaxima.TabIndex = 8
        '
        'legendatextoHoraEntrada
        '
        Me.legendatextoHoraEntrada.AutoSize = True
        Me.legendatextoHoraEntrada.Location = New System.Drawing.Point(12, 255)
        Me.legendatextoHoraEntrada.Name = "legendatextoHoraEntrada"
        Me.legendatextoHoraEntrada.Text = "Hora de entrada:"
        '
        'textoHoraEntrada
        '
        Me.textoHoraEntrada.Location = New System.Drawing.Point(170, 252)
        Me.textoHoraEntrada.Name = "textoHoraEntrada"
        Me.textoHoraEntrada.Size = New System.Drawing.Size(320, 22)
        Me.textoHoraEntrada.TabIndex = 9
        '
        'legendatextoMinutoEntrada
        '
        Me.legendatextoMinutoEntrada.AutoSize = True
        Me.legendatextoMinutoEntrada.Location = New System.Drawing.Point(12, 285)
        Me.legendatextoMinutoEntrada.Name = "legendatextoMinutoEntrada"
        Me.legendatextoMinutoEntrada.Text = "Minuto de entrada:"
        '
        'textoMinutoEntrada
        '
        Me.textoMinutoEntrada.Location = New System.Drawing.Point(170, 282)
        Me.textoMinutoEntrada.Name = "textoMinutoEntrada"
        Me.textoMinutoEntrada.Size = New System.Drawing.Size(320, 22)
        Me.textoMinutoEntrada.TabIndex = 10
        '
        'legendatextoHoraSaida
        '
        Me.legendatextoHoraSaida.AutoSize = True
        Me.legendatextoHoraSaida.Location = New System.Drawing.Point(12, 315)
        Me.legendatextoHoraSaida.Name = "legendatextoHoraSaida"
        Me.legendatextoHoraSaida.Text = "Hora de saída:"
        '
        'textoHoraSaida
        '
        Me.textoHoraSaida.Location = New System.Drawing.Point(170, 312)
        Me.textoHoraSaida.Name = "textoHoraSaida"
        Me.textoHoraSaida.Size = New System.Drawing.Size(320, 22)
        Me.textoHoraSaida.TabIndex = 11
        '
        'legendatextoMinutoSaida
        '
        Me.legendatextoMinutoSaida.AutoSize = True
        Me.legendatextoMinutoSaida.Location = New System.Drawing.Point(12, 345)
        Me.legendatextoMinutoSaida.Name = "legendatextoMinutoSaida"
        Me.legendatextoMinutoSaida.Text = "Minuto de saída:"
        '
        'textoMinutoSaida
        '
        Me.textoMinutoSaida.Location = New System.Drawing.Point(170, 342)
        Me.textoMinutoSaida.Name = "textoMinutoSaida"
        Me.textoMinutoSaida.Size = New System.Drawing.Size(320, 22)
        Me.textoMinutoSaida.TabIndex = 12
        '
        'legendatextoMinutosDeTrabalho
        '
        Me.legendatextoMinutosDeTrabalho.AutoSize = True
        Me.legendatextoMinutosDeTrabalho.Location = New System.Drawing.Point(12, 375)
        Me.legendatextoMinutosDeTrabalho.Name = "legendatextoMinutosDeTrabalho"
        Me.legendatextoMinutosDeTrabalho.Text = "Minutos de trabalho:"
        '
        'textoMinutosDeTrabalho
        '
        Me.textoMinutosDeTrabalho.Location = New System.Drawing.Point(170, 372)
        Me.textoMinutosDeTrabalho.Name = "textoMinutosDeTrabalho"
        Me.textoMinutosDeTrabalho.Size = New System.Drawing.Size(320, 22)
        Me.textoMinutosDeTrabalho.TabIndex = 13
        '
        'legendatextoComentario
        '
        Me.legendatextoComentario.AutoSize = True
        Me.legendatextoComentario.Location = New System.Drawing.Point(12, 405)
        Me.legendatextoComentario.Name = "legendatextoComentario"
        Me.legendatextoComentario.Text = "Comentário:"
        '
        'textoComentario
        '
        Me.textoComentario.Location = New System.Drawing.Point(170, 402)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(320, 22)
        Me.textoComentario.TabIndex = 14
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Location = New System.Drawing.Point(12, 430)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(150, 26)
        Me.botaoAdicionar.TabIndex = 15
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'botaoGuardar
        '
        Me.botaoGuardar.Location = New System.Drawing.Point(172, 430)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 16
        Me.botaoGuardar.Text = "Guardar alterações"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(332, 430)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 17
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaDesignacao, Me.colunaSalarioMes, Me.colunaHorasPorDia, Me.colunaDiasPorMes})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 464)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 274)
        Me.tabela.TabIndex = 18
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 80
        '
        'colunaDesignacao
        '
        Me.colunaDesignacao.HeaderText = "Designação"
        Me.colunaDesignacao.Name = "colunaDesignacao"
        Me.colunaDesignacao.ReadOnly = True
        Me.colunaDesignacao.Width = 220
        '
        'colunaSalarioMes
        '
        Me.colunaSalarioMes.HeaderText = "Salário mensal"
        Me.colunaSalarioMes.Name = "colunaSalarioMes"
        Me.colunaSalarioMes.ReadOnly = True
        Me.colunaSalarioMes.Width = 110
        '
        'colunaHorasPorDia
        '
        Me.colunaHorasPorDia.HeaderText = "Horas/dia"
        Me.colunaHorasPorDia.Name = "colunaHorasPorDia"
        Me.colunaHorasPorDia.ReadOnly = True
        Me.colunaHorasPorDia.Width = 80
        '
        'colunaDiasPorMes
        '
        Me.colunaDiasPorMes.HeaderText = "Dias/mês"
        Me.colunaDiasPorMes.Name = "colunaDiasPorMes"
        Me.colunaDiasPorMes.ReadOnly = True
        Me.colunaDiasPorMes.Width = 80
        '
        'Frm02Categoria04
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 760)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "Frm02Categoria04"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Categorias de funcionários"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents botaoExcluir As System.Windows.Forms.Button
    Friend WithEvents legendatextoDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoSalarioHora As System.Windows.Forms.Label
    Friend WithEvents textoSalarioHora As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoHorasPorDia As System.Windows.Forms.Label
    Friend WithEvents textoHorasPorDia As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoDiasPorMes As System.Windows.Forms.Label
    Friend WithEvents textoDiasPorMes As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoTaxaHoraExtra As System.Windows.Forms.Label
    Friend WithEvents textoTaxaHoraExtra As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoExperiencia As System.Windows.Forms.Label
    Friend WithEvents textoExperiencia As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoIdadeMinima As System.Windows.Forms.Label
    Friend WithEvents textoIdadeMinima As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoIdadeMaxima As System.Windows.Forms.Label
    Friend WithEvents textoIdadeMaxima As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoHoraEntrada As System.Windows.Forms.Label
    Friend WithEvents textoHoraEntrada As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoMinutoEntrada As System.Windows.Forms.Label
    Friend WithEvents textoMinutoEntrada As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoHoraSaida As System.Windows.Forms.Label
    Friend WithEvents textoHoraSaida As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoMinutoSaida As System.Windows.Forms.Label
    Friend WithEvents textoMinutoSaida As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoMinutosDeTrabalho As System.Windows.Forms.Label
    Friend WithEvents textoMinutosDeTrabalho As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoComentario As System.Windows.Forms.Label
    Friend WithEvents textoComentario As System.Windows.Forms.TextBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDesignacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSalarioMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaHorasPorDia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDiasPorMes As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
