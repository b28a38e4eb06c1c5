<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F01PreFluxoDeCaixa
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
        Me.legendanumeroAno = New System.Windows.Forms.Label()
        Me.numeroAno = New System.Windows.Forms.NumericUpDown()
        Me.legendacomboMes = New System.Windows.Forms.Label()
        Me.comboMes = New System.Windows.Forms.ComboBox()
        Me.botaoListar = New System.Windows.Forms.Button()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaDia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaQuinzena = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaDebito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeSaldo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendanumeroAno)
        Me.painelTopo.Controls.Add(Me.numeroAno)
        Me.painelTopo.Controls.Add(Me.legendacomboMes)
        Me.painelTopo.Controls.Add(Me.comboMes)
        Me.painelTopo.Controls.Add(Me.botaoListar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendanumeroAno
        '
        Me.legendanumeroAno.AutoSize = True
        Me.legendanumeroAno.Location = New System.Drawing.Point(12, 15)
        Me.legendanumeroAno.Name = "legendanumeroAno"
        Me.legendanumeroAno.Text = "Ano:"
        '
        'numeroAno
        '
        Me.numeroAno.Location = New System.Drawing.Point(170, 12)
        Me.numeroAno.Name = "numeroAno"
        Me.numeroAno.Size = New System.Drawing.Size(320, 22)
        Me.numeroAno.TabIndex = 1
        Me.numeroAno.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numeroAno.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        '
        'legendacomboMes
        '
        Me.legendacomboMes.AutoSize = True
        Me.legendacomboMes.Location = New System.Drawing.Point(12, 45)
        Me.legendacomboMes.Name = "legendacomboMes"
        Me.legendacomboMes.Text = "Mês:"
        '
        'comboMes
        '
        Me.comboMes.Location = New System.Drawing.Point(170, 42)
        Me.comboMes.Name = "comboMes"
        Me.comboMes.Size = New System.Drawing.Size(320, 22)
        Me.comboMes.TabIndex = 2
        '
        'botaoListar
        '
        Me.botaoListar.Location = New System.Drawing.Point(12, 72)
        Me.botaoListar.Name = "botaoListar"
        Me.botaoListar.Size = New System.Drawing.Size(150, 26)
        Me.botaoListar.TabIndex = 3
        Me.botaoListar.Text = "Listar"
        Me.botaoListar.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 110)
        Me.painelTopo.TabIndex = 0
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaDia, Me.colunaQuinzena, Me.colunaDebito, Me.colunaCredito, Me.colunaSaldo})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 110)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 300)
        Me.tabela.TabIndex = 4
        '
        'colunaDia
        '
        Me.colunaDia.HeaderText = "Dia"
        Me.colunaDia.Name = "colunaDia"
        Me.colunaDia.ReadOnly = True
        Me.colunaDia.Width = 120
        '
        'colunaQuinzena
        '
        Me.colunaQuinzena.HeaderText = "Quinzena"
        Me.colunaQuinzena.Name = "colunaQuinzena"
        Me.colunaQuinzena.ReadOnly = True
        Me.colunaQuinzena.Width = 120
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
        'colunaSaldo
        '
        Me.colunaSaldo.HeaderText = "Saldo"
        Me.colunaSaldo.Name = "colunaSaldo"
        Me.colunaSaldo.ReadOnly = True
        Me.colunaSaldo.Width = 120
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeSaldo})
        Me.rodape.Location = New System.Drawing.Point(0, 478)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(820, 22)
        Me.rodape.TabIndex = 5
        '
        'rodapeSaldo
        '
        Me.rodapeSaldo.Name = "rodapeSaldo"
        Me.rodapeSaldo.Text = "0"
        '
        'F01PreFluxoDeCaixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "F01PreFluxoDeCaixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FLUXO DE CAIXA"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendanumeroAno As System.Windows.Forms.Label
    Friend WithEvents numeroAno As System.Windows.Forms.NumericUpDown
    Friend WithEvents legendacomboMes As System.Windows.Forms.Label
    Friend WithEvents comboMes As System.Windows.Forms.ComboBox
    Friend WithEvents botaoListar As System.Windows.Forms.Button
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaDia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaQuinzena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaDebito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaCredito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeSaldo As System.Windows.Forms.ToolStripStatusLabel
End Class
