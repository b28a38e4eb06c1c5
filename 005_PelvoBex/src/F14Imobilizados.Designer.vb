<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F14Imobilizados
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
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.legendacomboCategoria = New System.Windows.Forms.Label()
        Me.comboCategoria = New System.Windows.Forms.ComboBox()
        Me.legendatextoDesignacao = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.legendatextoPreco = New System.Windows.Forms.Label()
        Me.textoPreco = New System.Windows.Forms.TextBox()
        Me.legendadataCompra = New System.Windows.Forms.Label()
        Me.dataCompra = New System.Windows.Forms.DateTimePicker()
        Me.legendatextoObservacao = New System.Windows.Forms.Label()
        Me.textoObservacao = New System.Windows.Forms.TextBox()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoImobilizado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImobilizado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Controls.Add(Me.botaoCancelar)
        Me.painelTopo.Controls.Add(Me.legendacomboCategoria)
        Me.painelTopo.Controls.Add(Me.comboCategoria)
        Me.painelTopo.Controls.Add(Me.legendatextoDesignacao)
        Me.painelTopo.Controls.Add(Me.textoDesignacao)
        Me.painelTopo.Controls.Add(Me.legendatextoPreco)
        Me.painelTopo.Controls.Add(Me.textoPreco)
        Me.painelTopo.Controls.Add(Me.legendadataCompra)
        Me.painelTopo.Controls.Add(Me.dataCompra)
        Me.painelTopo.Controls.Add(Me.legendatextoObservacao)
        Me.painelTopo.Controls.Add(Me.textoObservacao)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(680, 194)
        Me.painelTopo.TabIndex = 0
        '
        'legendacomboCategoria
        '
        Me.legendacomboCategoria.AutoSize = True
        Me.legendacomboCategoria.Location = New System.Drawing.Point(12, 15)
        Me.legendacomboCategoria.Name = "legendacomboCategoria"
        Me.legendacomboCategoria.Text = "Categoria:"
        '
        'comboCategoria
        '
        Me.comboCategoria.Location = New System.Drawing.Point(170, 12)
        Me.comboCategoria.Name = "comboCategoria"
        Me.comboCategoria.Size = New System.Drawing.Size(320, 22)
        Me.comboCategoria.TabIndex = 1
        '
        'legendatextoDesignacao
        '
        Me.legendatextoDesignacao.AutoSize = True
        Me.legendatextoDesignacao.Location = New System.Drawing.Point(12, 45)
        Me.legendatextoDesignacao.Name = "legendatextoDesignacao"
        Me.legendatextoDesignacao.Text = "Designação:"
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Location = New System.Drawing.Point(170, 42)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(320, 22)
        Me.textoDesignacao.TabIndex = 2
        '
        'legendatextoPreco
        '
        Me.legendatextoPreco.AutoSize = True
        Me.legendatextoPreco.Location = New System.Drawing.Point(12, 75)
        Me.legendatextoPreco.Name = "legendatextoPreco"
        Me.legendatextoPreco.Text = "Preço de compra:"
        '
        'textoPreco
        '
        Me.textoPreco.Location = New System.Drawing.Point(170, 72)
        Me.textoPreco.Name = "textoPreco"
        Me.textoPreco.Size = New System.Drawing.Size(320, 22)
        Me.textoPreco.TabIndex = 3
        '
        'legendadataCompra
        '
        Me.legendadataCompra.AutoSize = True
        Me.legendadataCompra.Location = New System.Drawing.Point(12, 105)
        Me.legendadataCompra.Name = "legendadataCompra"
        Me.legendadataCompra.Text = "Data de compra:"
        '
        'dataCompra
        '
        Me.dataCompra.Location = New System.Drawing.Point(170, 102)
        Me.dataCompra.Name = "dataCompra"
        Me.dataCompra.Size = New System.Drawing.Size(320, 22)
        Me.dataCompra.TabIndex = 4
        '
        'legendatextoObservacao
        '
        Me.legendatextoObservacao.AutoSize = True
        Me.legendatextoObservacao.Location = New System.Drawing.Point(12, 135)
        Me.legendatextoObservacao.Name = "legendatextoObservacao"
        Me.legendatextoObservacao.Text = "Observação:"
        '
        'textoObservacao
        '
        Me.textoObservacao.Location = New System.Drawing.Point(170, 132)
        Me.textoObservacao.Name = "textoObservacao"
        Me.textoObservacao.Size = New System.Drawing.Size(320, 22)
        Me.textoObservacao.TabIndex = 5
        '
        'botaoGuardar
        '
        Me.botaoGuardar.Location = New System.Drawing.Point(12, 160)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 6
        Me.botaoGuardar.Text = "Guardar e sair"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Location = New System.Drawing.Point(172, 160)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(150, 26)
        Me.botaoCancelar.TabIndex = 7
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoImobilizado, Me.rodapeCodigoImobilizado})
        Me.RODAPE.Location = New System.Drawing.Point(0, 238)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(680, 22)
        Me.RODAPE.TabIndex = 8
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeCodigoImobilizado
        '
        Me.legendarodapeCodigoImobilizado.Name = "legendarodapeCodigoImobilizado"
        Me.legendarodapeCodigoImobilizado.Text = "Imobilizado: "
        '
        'rodapeCodigoImobilizado
        '
        Me.rodapeCodigoImobilizado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImobilizado.Name = "rodapeCodigoImobilizado"
        Me.rodapeCodigoImobilizado.Text = "Novo"
        '
        'F14Imobilizados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 260)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "F14Imobilizados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imobilizado"
        Me.painelTopo.ResumeLayout(False)
        Me.painelTopo.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents painelTopo As System.Windows.Forms.Panel
    Friend WithEvents botaoGuardar As System.Windows.Forms.Button
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents legendacomboCategoria As System.Windows.Forms.Label
    Friend WithEvents comboCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents legendatextoDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents legendatextoPreco As System.Windows.Forms.Label
    Friend WithEvents textoPreco As System.Windows.Forms.TextBox
    Friend WithEvents legendadataCompra As System.Windows.Forms.Label
    Friend WithEvents dataCompra As System.Windows.Forms.DateTimePicker
    Friend WithEvents legendatextoObservacao As System.Windows.Forms.Label
    Friend WithEvents textoObservacao As System.Windows.Forms.TextBox
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoImobilizado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoImobilizado As System.Windows.Forms.ToolStripStatusLabel
End Class
