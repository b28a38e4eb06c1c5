<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTransferirParaArmazemA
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
        Me.legendaProduto = New System.Windows.Forms.Label()
        Me.legendaNomeProduto = New System.Windows.Forms.Label()
        Me.legendaLoja = New System.Windows.Forms.Label()
        Me.legendaQuantidadeLoja = New System.Windows.Forms.Label()
        Me.legendaArmazem = New System.Windows.Forms.Label()
        Me.legendaQuantidadeArmazem = New System.Windows.Forms.Label()
        Me.legendatextoQuantidadeNecessaria = New System.Windows.Forms.Label()
        Me.textoQuantidadeNecessaria = New System.Windows.Forms.TextBox()
        Me.legendaLojaDepois = New System.Windows.Forms.Label()
        Me.legendaQuantidadeLojaFica = New System.Windows.Forms.Label()
        Me.legendaArmazemDepois = New System.Windows.Forms.Label()
        Me.legendaQuantidadeArmazemFica = New System.Windows.Forms.Label()
        Me.botaoConfirmar = New System.Windows.Forms.Button()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.legendaProduto)
        Me.painelTopo.Controls.Add(Me.legendaNomeProduto)
        Me.painelTopo.Controls.Add(Me.legendaLoja)
        Me.painelTopo.Controls.Add(Me.legendaQuantidadeLoja)
        Me.painelTopo.Controls.Add(Me.legendaArmazem)
        Me.painelTopo.Controls.Add(Me.legendaQuantidadeArmazem)
        Me.painelTopo.Controls.Add(Me.legendatextoQuantidadeNecessaria)
        Me.painelTopo.Controls.Add(Me.textoQuantidadeNecessaria)
        Me.painelTopo.Controls.Add(Me.legendaLojaDepois)
        Me.painelTopo.Controls.Add(Me.legendaQuantidadeLojaFica)
        Me.painelTopo.Controls.Add(Me.legendaArmazemDepois)
        Me.painelTopo.Controls.Add(Me.legendaQuantidadeArmazemFica)
        Me.painelTopo.Controls.Add(Me.botaoConfirmar)
        Me.painelTopo.Controls.Add(Me.botaoCancelar)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        '
        'legendaProduto
        '
        Me.legendaProduto.AutoSize = True
        Me.legendaProduto.Location = New System.Drawing.Point(12, 15)
        Me.legendaProduto.Name = "legendaProduto"
        Me.legendaProduto.Text = "Produto:"
        '
        'legendaNomeProduto
        '
        Me.legendaNomeProduto.AutoSize = True
        Me.legendaNomeProduto.Location = New System.Drawing.Point(170, 15)
        Me.legendaNomeProduto.Name = "legendaNomeProduto"
        Me.legendaNomeProduto.Text = ""
        '
        'legendaLoja
        '
        Me.legendaLoja.AutoSize = True
        Me.legendaLoja.Location = New System.Drawing.Point(12, 45)
        Me.legendaLoja.Name = "legendaLoja"
        Me.legendaLoja.Text = "Na loja:"
        '
        'legendaQuantidadeLoja
        '
        Me.legendaQuantidadeLoja.AutoSize = True
        Me.legendaQuantidadeLoja.Location = New System.Drawing.Point(170, 45)
        Me.legendaQuantidadeLoja.Name = "legendaQuantidadeLoja"
        Me.legendaQuantidadeLoja.Text = "0"
        '
        'legendaArmazem
        '
        Me.legendaArmazem.AutoSize = True
        Me.legendaArmazem.Location = New System.Drawing.Point(12, 75)
        Me.legendaArmazem.Name = "legendaArmazem"
        Me.legendaArmazem.Text = "No armazém:"
        '
        'legendaQuantidadeArmazem
        '
        Me.legendaQuantidadeArmazem.AutoSize = True
        Me.legendaQuantidadeArmazem.Location = New System.Drawing.Point(170, 75)
        Me.legendaQuantidadeArmazem.Name = "legendaQuantidadeArmazem"
        Me.legendaQuantidadeArmazem.Text = "0"
        '
        'legendatextoQuantidadeNecessaria
        '
        Me.legendatextoQuantidadeNecessaria.AutoSize = True
        Me.legendatextoQuantidadeNecessaria.Location = New System.Drawing.Point(12, 105)
        Me.legendatextoQuantidadeNecessaria.Name = "legendatextoQuantidadeNecessaria"
        Me.legendatextoQuantidadeNecessaria.Text = "Quantidade a transferir:"
        '
        'textoQuantidadeNecessaria
        '
        Me.textoQuantidadeNecessaria.Location = New System.Drawing.Point(170, 102)
        Me.textoQuantidadeNecessaria.Name = "textoQuantidadeNecessaria"
        Me.textoQuantidadeNecessaria.Size = New System.Drawing.Size(320, 22)
        Me.textoQuantidadeNecessaria.TabIndex = 1
        Me.textoQuantidadeNecessaria.Text = "0"
        '
        'legendaLojaDepois
        '
        Me.legendaLojaDepois.AutoSize = True
        Me.legendaLojaDepois.Location = New System.Drawing.Point(12, 135)
        Me.legendaLojaDepois.Name = "legendaLojaDepois"
        Me.legendaLojaDepois.Text = "Fica na loja:"
        '
        'legendaQuantidadeLojaFica
        '
        Me.legendaQuantidadeLojaFica.AutoSize = True
        Me.legendaQuantidadeLojaFica.Location = New System.Drawing.Point(170, 135)
        Me.legendaQuantidadeLojaFica.Name = "legendaQuantidadeLojaFica"
        Me.legendaQuantidadeLojaFica.Text = "0"
        '
        'legendaArmazemDepois
        '
        Me.legendaArmazemDepois.AutoSize = True
        Me.legendaArmazemDepois.Location = New System.Drawing.Point(12, 165)
        Me.legendaArmazemDepois.Name = "legendaArmazemDepois"
        Me.legendaArmazemDepois.Text = "Fica no armazém:"
        '
        'legendaQuantidadeArmazemFica
        '
        Me.legendaQuantidadeArmazemFica.AutoSize = True
        Me.legendaQuantidadeArmazemFica.Location = New System.Drawing.Point(170, 165)
        Me.legendaQuantidadeArmazemFica.Name = "legendaQuantidadeArmazemFica"
        Me.legendaQuantidadeArmazemFica.Text = "0"
        '
        'botaoConfirmar
        '
        Me.botaoConfirmar.Location = New System.Drawing.Point(12, 192)
        Me.botaoConfirmar.Name = "botaoConfirmar"
        Me.botaoConfirmar.Size = New System.Drawing.Size(150, 26)
        Me.botaoConfirmar.TabIndex = 2
        Me.botaoConfirmar.Text = "Confirmar"
        Me.botaoConfirmar.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Location = New System.Drawing.Point(172, 192)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(150, 26)
        Me.botaoCancelar.TabIndex = 3
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.UseVisualStyleBackColor = True
        Me.painelTopo.Size = New System.Drawing.Size(820, 230)
        Me.painelTopo.TabIndex = 0
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoProduto})
        Me.rodape.Location = New System.Drawing.Point(0, 478)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(820, 22)
        Me.rodape.TabIndex = 4
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Text = "Vazio"
        '
        'FrmTransferirParaArmazemA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 500)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmTransferirParaArmazemA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TRANSFERINDO PRODUTOS [LOJA - ARMAZÉM]"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents legendaProduto As System.Windows.Forms.Label
    Friend WithEvents legendaNomeProduto As System.Windows.Forms.Label
    Friend WithEvents legendaLoja As System.Windows.Forms.Label
    Friend WithEvents legendaQuantidadeLoja As System.Windows.Forms.Label
    Friend WithEvents legendaArmazem As System.Windows.Forms.Label
    Friend WithEvents legendaQuantidadeArmazem As System.Windows.Forms.Label
    Friend WithEvents legendatextoQuantidadeNecessaria As System.Windows.Forms.Label
    Friend WithEvents textoQuantidadeNecessaria As System.Windows.Forms.TextBox
    Friend WithEvents legendaLojaDepois As System.Windows.Forms.Label
    Friend WithEvents legendaQuantidadeLojaFica As System.Windows.Forms.Label
    Friend WithEvents legendaArmazemDepois As System.Windows.Forms.Label
    Friend WithEvents legendaQuantidadeArmazemFica As System.Windows.Forms.Label
    Friend WithEvents botaoConfirmar As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
End Class
