<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDefinidorDeTaxaDePrecos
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
        Me.legendatextoPrecoDeCusto = New System.Windows.Forms.Label()
        Me.textoPrecoDeCusto = New System.Windows.Forms.TextBox()
        Me.legendatextoTaxaIva = New System.Windows.Forms.Label()
        Me.textoTaxaIva = New System.Windows.Forms.TextBox()
        Me.legendatextoPrecoDevenda = New System.Windows.Forms.Label()
        Me.textoPrecoDevenda = New System.Windows.Forms.TextBox()
        Me.legendaTaxa = New System.Windows.Forms.Label()
        Me.legendaTaxaNova = New System.Windows.Forms.Label()
        Me.botaoConfirmar = New System.Windows.Forms.Button()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDeCusto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoDevenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendatextoPrecoDeCusto)
        Me.painelTopo.Controls.Add(Me.textoPrecoDeCusto)
        Me.painelTopo.Controls.Add(Me.legendatextoTaxaIva)
        Me.painelTopo.Controls.Add(Me.textoTaxaIva)
        Me.painelTopo.Controls.Add(Me.legendatextoPrecoDevenda)
        Me.painelTopo.Controls.Add(Me.textoPrecoDevenda)
        Me.painelTopo.Controls.Add(Me.legendaTaxa)
        Me.painelTopo.Controls.Add(Me.legendaTaxaNova)
        Me.painelTopo.Controls.Add(Me.botaoConfirmar)
        Me.painelTopo.Controls.Add(Me.botaoCancelar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendatextoPrecoDeCusto
        '
        Me.legendatextoPrecoDeCusto.AutoSize = True
        Me.legendatextoPrecoDeCusto.Location = New System.Drawing.Point(12, 15)
        Me.legendatextoPrecoDeCusto.Name = "legendatextoPrecoDeCusto"
        Me.legendatextoPrecoDeCusto.Text = "Preço de custo:"
        '
        'textoPrecoDeCusto
        '
        Me.textoPrecoDeCusto.Location = New System.Drawing.Point(170, 12)
        Me.textoPrecoDeCusto.Name = "textoPrecoDeCusto"
        Me.textoPrecoDeCusto.Size = New System.Drawing.Size(320, 22)
        Me.textoPrecoDeCusto.TabIndex = 1
        '
        'legendatextoTaxaIva
        '
        Me.legendatextoTaxaIva.AutoSize = True
        Me.legendatextoTaxaIva.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoTaxaIva.Name = "legendatextoTaxaIva"
        Me.legendatextoTaxaIva.Text = "Taxa do IVA (%):"
        '
        'textoTaxaIva
        '
        Me.textoTaxaIva.Location = New System.Drawing.Point(170, 42)
        Me.textoTaxaIva.Name = "textoTaxaIva"
        Me.textoTaxaIva.Size = New System.Drawing.Size(320, 22)
        Me.textoTaxaIva.TabIndex = 2
        '
        'legendatextoPrecoDevenda
        '
        Me.legendatextoPrecoDevenda.AutoSize = True
        Me.legendatextoPrecoDevenda.Location = New System.Drawing.Point(12, 75)
        Me.legendatextoPrecoDevenda.Name = "legendatextoPrecoDevenda"
        Me.legendatextoPrecoDevenda.Text = "Preço de venda com IVA:"
        '
        'textoPrecoDevenda
        '
        Me.textoPrecoDevenda.Location = New System.Drawing.Point(170, 72)
        Me.textoPrecoDevenda.Name = "textoPrecoDevenda"
        Me.textoPrecoDevenda.Size = New System.Drawing.Size(320, 22)
        Me.textoPrecoDevenda.TabIndex = 3
        '
        'legendaTaxa
        '
        Me.legendaTaxa.AutoSize = True
        Me.legendaTaxa.Location = New System.Drawing.Point(12, 105)
        Me.legendaTaxa.Name = "legendaTaxa"
        Me.legendaTaxa.Text = "Margem de lucro (%):"
        '
        'legendaTaxaNova
        '
        Me.legendaTaxaNova.AutoSize = True
        Me.legendaTaxaNova.Location = New System.Drawing.Point(170, 105)
        Me.legendaTaxaNova.Name = "legendaTaxaNova"
        Me.legendaTaxaNova.Text = "0"
        '
        'botaoConfirmar
        '
        Me.botaoConfirmar.Location = New System.Drawing.Point(12, 132)
        Me.botaoConfirmar.Name = "botaoConfirmar"
        Me.botaoConfirmar.Size = New System.Drawing.Size(150, 26)
        Me.botaoConfirmar.TabIndex = 4
        Me.botaoConfirmar.Text = "Confirmar"
        Me.botaoConfirmar.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Location = New System.Drawing.Point(172, 132)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(150, 26)
        Me.botaoCancelar.TabIndex = 5
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 170)
        Me.painelTopo.TabIndex = 0
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeStringDeConexao, Me.rodapePrecoDeCusto, Me.rodapePrecoDevenda, Me.rodapeTaxaIva, Me.rodapeTaxa})
        Me.rodape.Location = New System.Drawing.Point(0, 478)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(820, 22)
        Me.rodape.TabIndex = 6
        '
        'rodapeStringDeConexao
        '
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Text = "Vazio"
        Me.rodapeStringDeConexao.Visible = False
        '
        'rodapePrecoDeCusto
        '
        Me.rodapePrecoDeCusto.Name = "rodapePrecoDeCusto"
        Me.rodapePrecoDeCusto.Text = "Vazio"
        '
        'rodapePrecoDevenda
        '
        Me.rodapePrecoDevenda.Name = "rodapePrecoDevenda"
        Me.rodapePrecoDevenda.Text = "Vazio"
        '
        'rodapeTaxaIva
        '
        Me.rodapeTaxaIva.Name = "rodapeTaxaIva"
        Me.rodapeTaxaIva.Text = "Vazio"
        '
        'rodapeTaxa
        '
        Me.rodapeTaxa.Name = "rodapeTaxa"
        Me.rodapeTaxa.Text = "Vazio"
        '
        'FrmDefinidorDeTaxaDePrecos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmDefinidorDeTaxaDePrecos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DEFINIR A MARGEM PELO PREÇO DE VENDA"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendatextoPrecoDeCusto As System.Windows.Forms.Label
    Friend WithEvents textoPrecoDeCusto As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoTaxaIva As System.Windows.Forms.Label
    Friend WithEvents textoTaxaIva As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoPrecoDevenda As System.Windows.Forms.Label
    Friend WithEvents textoPrecoDevenda As System.Windows.Forms.TextBox
    Friend WithEvents legendaTaxa As System.Windows.Forms.Label
    Friend WithEvents legendaTaxaNova As System.Windows.Forms.Label
    Friend WithEvents botaoConfirmar As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDeCusto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoDevenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxa As System.Windows.Forms.ToolStripStatusLabel
End Class
