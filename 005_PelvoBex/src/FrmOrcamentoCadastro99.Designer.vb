<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrcamentoCadastro99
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
        Me.botaoGuardar = New System.Windows.Forms.Button()
        Me.legendatextoAno = New System.Windows.Forms.Label()
        Me.textoAno = New System.Windows.Forms.TextBox()
        Me.legendacomboMesLista = New System.Windows.Forms.Label()
        Me.comboMesLista = New System.Windows.Forms.ComboBox()
        Me.legendatextoReceitas = New System.Windows.Forms.Label()
        Me.textoReceitas = New System.Windows.Forms.TextBox()
        Me.legendatextoDespesas = New System.Windows.Forms.Label()
        Me.textoDespesas = New System.Windows.Forms.TextBox()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoCompra = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Controls.Add(Me.legendatextoAno)
        Me.painelTopo.Controls.Add(Me.textoAno)
        Me.painelTopo.Controls.Add(Me.legendacomboMesLista)
        Me.painelTopo.Controls.Add(Me.comboMesLista)
        Me.painelTopo.Controls.Add(Me.legendatextoReceitas)
        Me.painelTopo.Controls.Add(Me.textoReceitas)
        Me.painelTopo.Controls.Add(Me.legendatextoDespesas)
        Me.painelTopo.Controls.Add(Me.textoDespesas)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(520, 170)
        Me.painelTopo.TabIndex = 0
        'legendatextoAno
        Me.legendatextoAno.AutoSize = True
        Me.legendatextoAno.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoAno.Name = "legendatextoAno"
        Me.legendatextoAno.Text = "Ano:"
        'textoAno
        Me.textoAno.Location = New System.Drawing.Point(170, 12)
        Me.textoAno.Name = "textoAno"
        Me.textoAno.Size = New System.Drawing.Size(320, 22)
        Me.textoAno.TabIndex = 1
        'legendacomboMesLista
        Me.legendacomboMesLista.AutoSize = True
        Me.legendacomboMesLista.Location = New System.Drawing.Point(12, 45)
        Me.legendacomboMesLista.Name = "legendacomboMesLista"
        Me.legendacomboMesLista.Text = "Mês:"
        'comboMesLista
        Me.comboMesLista.Location = New System.Drawing.Point(170, 42)
        Me.comboMesLista.Name = "comboMesLista"
        Me.comboMesLista.Size = New System.Drawing.Size(320, 22)
        Me.comboMesLista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboMesLista.TabIndex = 2
        'legendatextoReceitas
        Me.legendatextoReceitas.AutoSize = True
        Me.legendatextoReceitas.Location = New System.Drawing.Point(12, 75)
        Me.legendatextoReceitas.Name = "legendatextoReceitas"
        Me.legendatextoReceitas.Text = "Receitas previstas:"
        'textoReceitas
        Me.textoReceitas.Location = New System.Drawing.Point(170, 72)
        Me.textoReceitas.Name = "textoReceitas"
        Me.textoReceitas.Size = New System.Drawing.Size(320, 22)
        Me.textoReceitas.TabIndex = 3
        'legendatextoDespesas
        Me.legendatextoDespesas.AutoSize = True
        Me.legendatextoDespesas.Location = New System.Drawing.Point(12, 105)
        Me.legendatextoDespesas.Name = "legendatextoDespesas"
        Me.legendatextoDespesas.Text = "Despesas previstas:"
        'textoDespesas
        Me.textoDespesas.Location = New System.Drawing.Point(170, 102)
        Me.textoDespesas.Name = "textoDespesas"
        Me.textoDespesas.Size = New System.Drawing.Size(320, 22)
        Me.textoDespesas.TabIndex = 4
        'botaoGuardar
        Me.botaoGuardar.Location = New System.Drawing.Point(12, 136)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 5
        Me.botaoGuardar.Text = "Guardar"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        'rodape
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoCompra})
        Me.rodape.Name = "rodape"
        Me.rodape.Visible = False
        'rodapeCodigoCompra
        Me.rodapeCodigoCompra.Name = "rodapeCodigoCompra"
        Me.rodapeCodigoCompra.Text = "Vazio"
        'FrmOrcamentoCadastro99
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 200)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orçamento mensal"
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmOrcamentoCadastro99"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents legendatextoAno As System.Windows.Forms.Label
    Friend WithEvents textoAno As System.Windows.Forms.TextBox
    Friend WithEvents legendacomboMesLista As System.Windows.Forms.Label
    Friend WithEvents comboMesLista As System.Windows.Forms.ComboBox
    Friend WithEvents legendatextoReceitas As System.Windows.Forms.Label
    Friend WithEvents textoReceitas As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoDespesas As System.Windows.Forms.Label
    Friend WithEvents textoDespesas As System.Windows.Forms.TextBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoCompra As System.Windows.Forms.ToolStripStatusLabel
End Class
