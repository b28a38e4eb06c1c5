<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F09CategoriaCarro777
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
        Me.legendatextoDesignacao = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.legendacomboTipoDeTransporte = New System.Windows.Forms.Label()
        Me.comboTipoDeTransporte = New System.Windows.Forms.ComboBox()
        Me.legendatextoComentario = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.TextBox()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.legendarodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.painelTopo.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'painelTopo
        '
        Me.painelTopo.Controls.Add(Me.botaoGuardar)
        Me.painelTopo.Controls.Add(Me.botaoCancelar)
        Me.painelTopo.Controls.Add(Me.legendatextoDesignacao)
        Me.painelTopo.Controls.Add(Me.textoDesignacao)
        Me.painelTopo.Controls.Add(Me.legendacomboTipoDeTransporte)
        Me.painelTopo.Controls.Add(Me.comboTipoDeTransporte)
        Me.painelTopo.Controls.Add(Me.legendatextoComentario)
        Me.painelTopo.Controls.Add(Me.textoComentario)
        Me.painelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelTopo.Location = New System.Drawing.Point(0, 0)
        Me.painelTopo.Name = "painelTopo"
        Me.painelTopo.Size = New System.Drawing.Size(640, 134)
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
        'legendacomboTipoDeTransporte
        '
        Me.legendacomboTipoDeTransporte.AutoSize = True
        Me.legendacomboTipoDeTransporte.Location = New System.Drawing.Point(12, 45)
        Me.legendacomboTipoDeTransporte.Name = "legendacomboTipoDeTransporte"
        Me.legendacomboTipoDeTransporte.Text = "Tipo de transporte:"
        '
        'comboTipoDeTransporte
        '
        Me.comboTipoDeTransporte.Location = New System.Drawing.Point(170, 42)
        Me.comboTipoDeTransporte.Name = "comboTipoDeTransporte"
        Me.comboTipoDeTransporte.Size = New System.Drawing.Size(320, 22)
        Me.comboTipoDeTransporte.TabIndex = 2
        '
        'legendatextoComentario
        '
        Me.legendatextoComentario.AutoSize = True
        Me.legendatextoComentario.Location = New System.Drawing.Point(12, 75)
        Me.legendatextoComentario.Name = "legendatextoComentario"
        Me.legendatextoComentario.Text = "Comentário:"
        '
        'textoComentario
        '
        Me.textoComentario.Location = New System.Drawing.Point(170, 72)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(320, 22)
        Me.textoComentario.TabIndex = 3
        '
        'botaoGuardar
        '
        Me.botaoGuardar.Location = New System.Drawing.Point(12, 100)
        Me.botaoGuardar.Name = "botaoGuardar"
        Me.botaoGuardar.Size = New System.Drawing.Size(150, 26)
        Me.botaoGuardar.TabIndex = 4
        Me.botaoGuardar.Text = "Guardar e sair"
        Me.botaoGuardar.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Location = New System.Drawing.Point(172, 100)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(150, 26)
        Me.botaoCancelar.TabIndex = 5
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.legendarodapeCodigoCategoria, Me.rodapeCodigoCategoria})
        Me.RODAPE.Location = New System.Drawing.Point(0, 178)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(640, 22)
        Me.RODAPE.TabIndex = 6
        Me.RODAPE.Text = "StatusStrip1"
        '
        'legendarodapeCodigoCategoria
        '
        Me.legendarodapeCodigoCategoria.Name = "legendarodapeCodigoCategoria"
        Me.legendarodapeCodigoCategoria.Text = "Categoria: "
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Text = "Novo"
        '
        'F09CategoriaCarro777
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 200)
        Me.Controls.Add(Me.painelTopo)
        Me.Controls.Add(Me.RODAPE)
        Me.Name = "F09CategoriaCarro777"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Categoria de autocarro"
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
    Friend WithEvents legendatextoDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents legendacomboTipoDeTransporte As System.Windows.Forms.Label
    Friend WithEvents comboTipoDeTransporte As System.Windows.Forms.ComboBox
    Friend WithEvents legendatextoComentario As System.Windows.Forms.Label
    Friend WithEvents textoComentario As System.Windows.Forms.TextBox
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents legendarodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
End Class
