<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzContasBancarias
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
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.botaoExcluir = New System.Windows.Forms.Button()
        Me.legendacomboBanco = New System.Windows.Forms.Label()
        Me.comboBanco = New System.Windows.Forms.ComboBox()
        Me.legendatextoNumeroConta = New System.Windows.Forms.Label()
        Me.textoNumeroConta = New System.Windows.Forms.TextBox()
        Me.legendatextoIban = New System.Windows.Forms.Label()
        Me.textoIban = New System.Windows.Forms.TextBox()
        Me.legendaselectorAparecerNaFactura = New System.Windows.Forms.Label()
        Me.selectorAparecerNaFactura = New System.Windows.Forms.CheckBox()
        Me.tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.colunaCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaBanco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaNumeroConta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaIban = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaNaFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.painelTopo.SuspendLayout()
        CType(Me.tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoAdicionar)
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Controls.Add(Me.botaoExcluir)
        Me.painelTopo.Controls.Add(Me.legendacomboBanco)
        Me.painelTopo.Controls.Add(Me.comboBanco)
        Me.painelTopo.Controls.Add(Me.legendatextoNumeroConta)
        Me.painelTopo.Controls.Add(Me.textoNumeroConta)
        Me.painelTopo.Controls.Add(Me.legendatextoIban)
        Me.painelTopo.Controls.Add(Me.textoIban)
        Me.painelTopo.Controls.Add(Me.legendaselectorAparecerNaFactura)
        Me.painelTopo.Controls.Add(Me.selectorAparecerNaFactura)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(820, 164)
        Me.painelTopo.TabIndex = 0
        '
        'legendacomboBanco
        '
        Me.legendacomboBanco.AutoSize = True
        Me.legendacomboBanco.Location = New System.Drawing.Point(12, 15)
        Me.legendacomboBanco.Name = "legendacomboBanco"
        Me.legendacomboBanco.Text = "Banco:"
        '
        'comboBanco
        '
        Me.comboBanco.Location = New System.Drawing.Point(170, 12)
        Me.comboBanco.Name = "comboBanco"
        Me.comboBanco.Size = New System.Drawing.Size(320, 22)
        Me.comboBanco.TabIndex = 1
        '
        'legendatextoNumeroConta
        '
        Me.legendatextoNumeroConta.AutoSize = True
        Me.legendatextoNumeroConta.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoNumeroConta.Name = "legendatextoNumeroConta"
        Me.legendatextoNumeroConta.Text = "Número da conta:"
        '
        'textoNumeroConta
        '
        Me.textoNumeroConta.Location = New System.Drawing.Point(170, 42)
        Me.textoNumeroConta.Name = "textoNumeroConta"
        Me.textoNumeroConta.Size = New System.Drawing.Size(320, 22)
        Me.textoNumeroConta.TabIndex = 2
        '
        'legendatextoIban
        '
        Me.legendatextoIban.AutoSize = True
        Me.legendatextoIban.Location = New System.Drawing.Point(12, 75)
        Me.legendatextoIban.Name = "legendatextoIban"
        Me.legendatextoIban.Text = "IBAN:"
        '
        'textoIban
        '
        Me.textoIban.Location = New System.Drawing.Point(170, 72)
        Me.textoIban.Name = "textoIban"
        Me.textoIban.Size = New System.Drawing.Size(320, 22)
        Me.textoIban.TabIndex = 3
        '
        'legendaselectorAparecerNaFactura
        '
        Me.legendaselectorAparecerNaFactura.AutoSize = True
        Me.legendaselectorAparecerNaFactura.Location = New System.Drawing.Point(12, 105)
        Me.legendaselectorAparecerNaFactura.Name = "legendaselectorAparecerNaFactura"
        Me.legendaselectorAparecerNaFactura.Text = "Aparece nas facturas"
        '
        'selectorAparecerNaFactura
        '
        Me.selectorAparecerNaFactura.Location = New System.Drawing.Point(170, 102)
        Me.selectorAparecerNaFactura.Name = "selectorAparecerNaFactura"
        Me.selectorAparecerNaFactura.Size = New System.Drawing.Size(320, 22)
        Me.selectorAparecerNaFactura.TabIndex = 4
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Location = New System.Drawing.Point(12, 130)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(150, 26)
        Me.botaoAdicionar.TabIndex = 5
        Me.botaoAdicionar.Text = "Adicionar"
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'botaoGuardar
        '
        Me.botaoGuardar.Location = New System.Drawing.Point(172, 130)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 6
        Me.botaoGuardar.Text = "Guardar alterações"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        '
        'botaoExcluir
        '
        Me.botaoExcluir.Location = New System.Drawing.Point(332, 130)
        Me.botaoExcluir.Name = "botaoExcluir"
        Me.botaoExcluir.Size = New System.Drawing.Size(150, 26)
        Me.botaoExcluir.TabIndex = 7
        Me.botaoExcluir.Text = "Excluir"
        Me.botaoExcluir.UseVisualStyleBackColor = True
        '
        'tabela
        '
        Me.tabela.AllowUserToAddRows = False
        Me.tabela.AllowUserToDeleteRows = False
        Me.tabela.BackgroundColor = System.Drawing.Color.White
        Me.tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaCodigo, Me.colunaBanco, Me.colunaNumeroConta, Me.colunaIban, Me.colunaNaFactura})
        Me.tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela.Location = New System.Drawing.Point(0, 164)
        Me.tabela.MultiSelect = False
        Me.tabela.Name = "tabela"
        Me.tabela.ReadOnly = True
        Me.tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela.Size = New System.Drawing.Size(820, 234)
        Me.tabela.TabIndex = 8
        '
        'colunaCodigo
        '
        Me.colunaCodigo.HeaderText = "Código"
        Me.colunaCodigo.Name = "colunaCodigo"
        Me.colunaCodigo.ReadOnly = True
        Me.colunaCodigo.Width = 80
        '
        'colunaBanco
        '
        Me.colunaBanco.HeaderText = "Banco"
        Me.colunaBanco.Name = "colunaBanco"
        Me.colunaBanco.ReadOnly = True
        Me.colunaBanco.Width = 200
        '
        'colunaNumeroConta
        '
        Me.colunaNumeroConta.HeaderText = "Nº da conta"
        Me.colunaNumeroConta.Name = "colunaNumeroConta"
        Me.colunaNumeroConta.ReadOnly = True
        Me.colunaNumeroConta.Width = 140
        '
        'colunaIban
        '
        Me.colunaIban.HeaderText = "IBAN"
        Me.colunaIban.Name = "colunaIban"
        Me.colunaIban.ReadOnly = True
        Me.colunaIban.Width = 220
        '
        'colunaNaFactura
        '
        Me.colunaNaFactura.HeaderText = "Na factura"
        Me.colunaNaFactura.Name = "colunaNaFactura"
        Me.colunaNaFactura.ReadOnly = True
        Me.colunaNaFactura.Width = 80
        '
        'FzContasBancarias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(820, 420)
        Me.Controls.Add(Me.tabela)
        Me.Controls.Add(Me.painelTopo)
        Me.Name = "FzContasBancarias"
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
    Friend WithEvents legendacomboBanco As System.Windows.Forms.Label
    Friend WithEvents comboBanco As System.Windows.Forms.ComboBox
    Friend WithEvents legendatextoNumeroConta As System.Windows.Forms.Label
    Friend WithEvents textoNumeroConta As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoIban As System.Windows.Forms.Label
    Friend WithEvents textoIban As System.Windows.Forms.TextBox
    Friend WithEvents legendaselectorAparecerNaFactura As System.Windows.Forms.Label
    Friend WithEvents selectorAparecerNaFactura As System.Windows.Forms.CheckBox
    Friend WithEvents tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents colunaCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaBanco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaNumeroConta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaIban As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaNaFactura As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
