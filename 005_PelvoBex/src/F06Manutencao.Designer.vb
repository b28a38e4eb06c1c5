<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F06Manutencao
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
        Me.legendatextoData = New System.Windows.Forms.Label()
        Me.textoData = New System.Windows.Forms.DateTimePicker()
        Me.legendatextoIntervalo = New System.Windows.Forms.Label()
        Me.textoIntervalo = New System.Windows.Forms.NumericUpDown()
        Me.legendacomboTipo = New System.Windows.Forms.Label()
        Me.comboTipo = New System.Windows.Forms.ComboBox()
        Me.legendacomboTecnico = New System.Windows.Forms.Label()
        Me.comboTecnico = New System.Windows.Forms.ComboBox()
        Me.legendatextoDescricao = New System.Windows.Forms.Label()
        Me.textoDescricao = New System.Windows.Forms.TextBox()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.tabela = New System.Windows.Forms.DataGridView()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaIntervalo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaProxima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTecnico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDescricao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoExterno = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCOdigoModulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        CType(Me.textoIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendatextoData)
        Me.painelTopo.Controls.Add(Me.textoData)
        Me.painelTopo.Controls.Add(Me.legendatextoIntervalo)
        Me.painelTopo.Controls.Add(Me.textoIntervalo)
        Me.painelTopo.Controls.Add(Me.legendacomboTipo)
        Me.painelTopo.Controls.Add(Me.comboTipo)
        Me.painelTopo.Controls.Add(Me.legendacomboTecnico)
        Me.painelTopo.Controls.Add(Me.comboTecnico)
        Me.painelTopo.Controls.Add(Me.legendatextoDescricao)
        Me.painelTopo.Controls.Add(Me.textoDescricao)
        Me.painelTopo.Controls.Add(Me.botaoAdicionar)
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 194)
        Me.painelTopo.TabIndex = 0
        '
        'legendatextoData
        '
        Me.legendatextoData.AutoSize = True
        Me.legendatextoData.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoData.Name = "legendatextoData"
        Me.legendatextoData.Text = "Data da manutenção:"
        '
        'textoData
        '
        Me.textoData.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.textoData.Location = New System.Drawing.Point(170, 12)
        Me.textoData.Name = "textoData"
        Me.textoData.Size = New System.Drawing.Size(160, 22)
        Me.textoData.TabIndex = 1
        '
        'legendatextoIntervalo
        '
        Me.legendatextoIntervalo.AutoSize = True
        Me.legendatextoIntervalo.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoIntervalo.Name = "legendatextoIntervalo"
        Me.legendatextoIntervalo.Text = "Próxima em (dias):"
        '
        'textoIntervalo
        '
        Me.textoIntervalo.Location = New System.Drawing.Point(170, 42)
        Me.textoIntervalo.Maximum = New Decimal(New Integer() {3650, 0, 0, 0})
        Me.textoIntervalo.Name = "textoIntervalo"
        Me.textoIntervalo.Size = New System.Drawing.Size(160, 22)
        Me.textoIntervalo.TabIndex = 2
        Me.textoIntervalo.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'legendacomboTipo
        '
        Me.legendacomboTipo.AutoSize = True
        Me.legendacomboTipo.Location = New System.Drawing.Point(12, 75)
        Me.legendacomboTipo.Name = "legendacomboTipo"
        Me.legendacomboTipo.Text = "Tipo:"
        '
        'comboTipo
        '
        Me.comboTipo.Items.AddRange(New Object() {"Preventiva", "Correctiva"})
        Me.comboTipo.Location = New System.Drawing.Point(170, 72)
        Me.comboTipo.Name = "comboTipo"
        Me.comboTipo.Size = New System.Drawing.Size(320, 22)
        Me.comboTipo.TabIndex = 3
        Me.comboTipo.Text = "Preventiva"
        '
        'legendacomboTecnico
        '
        Me.legendacomboTecnico.AutoSize = True
        Me.legendacomboTecnico.Location = New System.Drawing.Point(12, 105)
        Me.legendacomboTecnico.Name = "legendacomboTecnico"
        Me.legendacomboTecnico.Text = "Técnico:"
        '
        'comboTecnico
        '
        Me.comboTecnico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTecnico.Location = New System.Drawing.Point(170, 102)
        Me.comboTecnico.Name = "comboTecnico"
        Me.comboTecnico.Size = New System.Drawing.Size(320, 22)
        Me.comboTecnico.TabIndex = 4
        '
        'legendatextoDescricao
        '
        Me.legendatextoDescricao.AutoSize = True
        Me.legendatextoDescricao.Location = New System.Drawing.Point(12, 135)
        Me.legendatextoDescricao.Name = "legendatextoDescricao"
        Me.legendatextoDescricao.Text = "Descrição:"
        '
        'textoDescricao
        '
        Me.textoDescricao.Location = New System.Drawing.Point(170, 132)
        Me.textoDescricao.Name = "textoDescricao"
        Me.textoDescricao.Size = New System.Drawing.Size(480, 22)
        Me.textoDescricao.TabIndex = 5
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Location = New System.Drawing.Point(12, 162)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(150, 26)
        Me.botaoAdicionar.TabIndex = 6
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'botaoGuardar
        '
        Me.botaoGuardar.Location = New System.Drawing.Point(172, 162)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 7
        Me.botaoGuardar.Text = "Guardar alterações"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaData, Me.colunaIntervalo, Me.colunaProxima, Me.colunaTecnico, Me.colunaTipo, Me.colunaDescricao})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.RowHeadersVisible = False
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.TabIndex = 8
        '
        'colunas
        '
        Me.colunaCodigo.HeaderText = "Id"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.Visible = False
        Me.colunaData.HeaderText = "DATA"
        Me.colunaData.Name = "colunaData"
        Me.colunaIntervalo.HeaderText = "DIAS"
        Me.colunaIntervalo.Name = "colunaIntervalo"
        Me.colunaProxima.HeaderText = "PRÓXIMA"
        Me.colunaProxima.Name = "colunaProxima"
        Me.colunaTecnico.HeaderText = "TÉCNICO"
        Me.colunaTecnico.Name = "colunaTecnico"
        Me.colunaTipo.HeaderText = "TIPO"
        Me.colunaTipo.Name = "colunaTipo"
        Me.colunaDescricao.HeaderText = "DESCRIÇÃO"
        Me.colunaDescricao.Name = "colunaDescricao"
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoExterno, Me.ToolStripStatusLabel2, Me.rodapeCOdigoModulo})
        Me.rodape.Name = "rodape"
        Me.rodape.TabIndex = 9
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "CodigoExterno:"
        '
        'rodapeCodigoExterno
        '
        Me.rodapeCodigoExterno.Name = "rodapeCodigoExterno"
        Me.rodapeCodigoExterno.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = "Modulo:"
        '
        'rodapeCOdigoModulo
        '
        Me.rodapeCOdigoModulo.Name = "rodapeCOdigoModulo"
        Me.rodapeCOdigoModulo.Text = "Vazio"
        '
        'F06Manutencao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 520)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Name = "F06Manutencao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Manutenção"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.textoIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendatextoData As System.Windows.Forms.Label
    Friend WithEvents textoData As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendatextoIntervalo As System.Windows.Forms.Label
    Friend WithEvents textoIntervalo As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendacomboTipo As System.Windows.Forms.Label
    Friend WithEvents comboTipo As System.Windows.Forms.ComboBox
    Friend WithEvents legendacomboTecnico As System.Windows.Forms.Label
    Friend WithEvents comboTecnico As System.Windows.Forms.ComboBox
    Friend WithEvents legendatextoDescricao As System.Windows.Forms.Label
    Friend WithEvents textoDescricao As System.Windows.Forms.TextBox
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents tabela As System.Windows.Forms.DataGridView
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaIntervalo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaProxima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTecnico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDescricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoExterno As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCOdigoModulo As System.Windows.Forms.ToolStripStatusLabel
End Class
