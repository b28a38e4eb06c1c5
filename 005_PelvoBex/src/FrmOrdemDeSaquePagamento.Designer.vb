<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrdemDeSaquePagamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdemDeSaquePagamento))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.botaoCancelar2 = New System.Windows.Forms.Button()
        Me.botaoGravar2 = New System.Windows.Forms.Button()
        Me.textoBanco = New System.Windows.Forms.TextBox()
        Me.textoCaixa = New System.Windows.Forms.TextBox()
        Me.legendaValor = New System.Windows.Forms.Label()
        Me.legendaValidaValores = New System.Windows.Forms.Label()
        Me.legendaBanco = New System.Windows.Forms.Label()
        Me.legendaCaixa = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorDoSaque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoOrdemSaque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoPrecoCompra = New System.Windows.Forms.Label()
        Me.textoMotivo = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(333, 205)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.textoPrecoCompra)
        Me.Panel4.Controls.Add(Me.botaoCancelar2)
        Me.Panel4.Controls.Add(Me.botaoGravar2)
        Me.Panel4.Controls.Add(Me.textoBanco)
        Me.Panel4.Controls.Add(Me.textoCaixa)
        Me.Panel4.Controls.Add(Me.legendaValor)
        Me.Panel4.Controls.Add(Me.legendaValidaValores)
        Me.Panel4.Controls.Add(Me.legendaBanco)
        Me.Panel4.Controls.Add(Me.legendaCaixa)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 40)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(333, 135)
        Me.Panel4.TabIndex = 2
        '
        'botaoCancelar2
        '
        Me.botaoCancelar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelar2.Image = CType(resources.GetObject("botaoCancelar2.Image"), System.Drawing.Image)
        Me.botaoCancelar2.Location = New System.Drawing.Point(35, 121)
        Me.botaoCancelar2.Name = "botaoCancelar2"
        Me.botaoCancelar2.Size = New System.Drawing.Size(112, 32)
        Me.botaoCancelar2.TabIndex = 173
        Me.botaoCancelar2.Text = "Cancelar"
        Me.botaoCancelar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar2.UseVisualStyleBackColor = True
        '
        'botaoGravar2
        '
        Me.botaoGravar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoGravar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoGravar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGravar2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGravar2.Image = CType(resources.GetObject("botaoGravar2.Image"), System.Drawing.Image)
        Me.botaoGravar2.Location = New System.Drawing.Point(172, 121)
        Me.botaoGravar2.Name = "botaoGravar2"
        Me.botaoGravar2.Size = New System.Drawing.Size(94, 32)
        Me.botaoGravar2.TabIndex = 172
        Me.botaoGravar2.Text = "Gravar"
        Me.botaoGravar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar2.UseVisualStyleBackColor = True
        '
        'textoBanco
        '
        Me.textoBanco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoBanco.Location = New System.Drawing.Point(153, 71)
        Me.textoBanco.Name = "textoBanco"
        Me.textoBanco.Size = New System.Drawing.Size(148, 23)
        Me.textoBanco.TabIndex = 171
        '
        'textoCaixa
        '
        Me.textoCaixa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCaixa.Location = New System.Drawing.Point(153, 41)
        Me.textoCaixa.Name = "textoCaixa"
        Me.textoCaixa.Size = New System.Drawing.Size(148, 23)
        Me.textoCaixa.TabIndex = 170
        '
        'legendaValor
        '
        Me.legendaValor.BackColor = System.Drawing.Color.Transparent
        Me.legendaValor.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValor.Location = New System.Drawing.Point(15, 15)
        Me.legendaValor.Name = "legendaValor"
        Me.legendaValor.Size = New System.Drawing.Size(132, 23)
        Me.legendaValor.TabIndex = 166
        Me.legendaValor.Text = "Valo do saque:"
        Me.legendaValor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaValidaValores
        '
        Me.legendaValidaValores.BackColor = System.Drawing.Color.White
        Me.legendaValidaValores.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaValores.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaValores.Location = New System.Drawing.Point(16, 97)
        Me.legendaValidaValores.Name = "legendaValidaValores"
        Me.legendaValidaValores.Size = New System.Drawing.Size(301, 21)
        Me.legendaValidaValores.TabIndex = 165
        Me.legendaValidaValores.Text = "A soma dos valores (Caiaxa + Banco) deve ser igual ao valor a registar"
        Me.legendaValidaValores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidaValores.Visible = False
        '
        'legendaBanco
        '
        Me.legendaBanco.BackColor = System.Drawing.Color.Transparent
        Me.legendaBanco.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaBanco.Location = New System.Drawing.Point(15, 69)
        Me.legendaBanco.Name = "legendaBanco"
        Me.legendaBanco.Size = New System.Drawing.Size(132, 23)
        Me.legendaBanco.TabIndex = 161
        Me.legendaBanco.Text = "Banco (43):"
        Me.legendaBanco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaCaixa
        '
        Me.legendaCaixa.BackColor = System.Drawing.Color.Transparent
        Me.legendaCaixa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCaixa.Location = New System.Drawing.Point(15, 41)
        Me.legendaCaixa.Name = "legendaCaixa"
        Me.legendaCaixa.Size = New System.Drawing.Size(132, 23)
        Me.legendaCaixa.TabIndex = 159
        Me.legendaCaixa.Text = "Caixa (45):"
        Me.legendaCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 175)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(333, 30)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.textoMotivo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(333, 40)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel2.Text = "V. Caixa"
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(28, 17)
        Me.rodapeValorCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel4.Text = "V.Banco:"
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(28, 17)
        Me.rodapeValorBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel6.Text = "Total:"
        '
        'rodapeValorDoSaque
        '
        Me.rodapeValorDoSaque.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorDoSaque.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorDoSaque.Name = "rodapeValorDoSaque"
        Me.rodapeValorDoSaque.Size = New System.Drawing.Size(28, 17)
        Me.rodapeValorDoSaque.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel7.Text = "Id Cat:"
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCategoria.Text = "Vazio"
        '
        'Rodape
        '
        Me.Rodape.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeValorCaixa, Me.ToolStripStatusLabel4, Me.rodapeValorBanco, Me.ToolStripStatusLabel6, Me.rodapeValorDoSaque, Me.ToolStripStatusLabel7, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel8, Me.rodapeCodigoOrdemSaque})
        Me.Rodape.Location = New System.Drawing.Point(0, 183)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(333, 22)
        Me.Rodape.TabIndex = 111
        Me.Rodape.Text = "   Total: "
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel8.Text = "O. Saque: "
        '
        'rodapeCodigoOrdemSaque
        '
        Me.rodapeCodigoOrdemSaque.Name = "rodapeCodigoOrdemSaque"
        Me.rodapeCodigoOrdemSaque.Size = New System.Drawing.Size(27, 17)
        Me.rodapeCodigoOrdemSaque.Text = "Vazio"
        '
        'textoPrecoCompra
        '
        Me.textoPrecoCompra.BackColor = System.Drawing.Color.Transparent
        Me.textoPrecoCompra.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoCompra.Location = New System.Drawing.Point(153, 15)
        Me.textoPrecoCompra.Name = "textoPrecoCompra"
        Me.textoPrecoCompra.Size = New System.Drawing.Size(148, 23)
        Me.textoPrecoCompra.TabIndex = 182
        Me.textoPrecoCompra.Text = "----------"
        Me.textoPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoMotivo
        '
        Me.textoMotivo.BackColor = System.Drawing.Color.Transparent
        Me.textoMotivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoMotivo.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMotivo.ForeColor = System.Drawing.Color.Blue
        Me.textoMotivo.Location = New System.Drawing.Point(0, 0)
        Me.textoMotivo.Name = "textoMotivo"
        Me.textoMotivo.Size = New System.Drawing.Size(333, 40)
        Me.textoMotivo.TabIndex = 183
        Me.textoMotivo.Text = "-------------"
        Me.textoMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmOrdemDeSaquePagamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 205)
        Me.ControlBox = False
        Me.Controls.Add(Me.Rodape)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmOrdemDeSaquePagamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Execussão de ordem de saque"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents legendaCaixa As System.Windows.Forms.Label
    Friend WithEvents legendaBanco As System.Windows.Forms.Label
    Friend WithEvents legendaValidaValores As System.Windows.Forms.Label
    Friend WithEvents legendaValor As System.Windows.Forms.Label
    Friend WithEvents textoBanco As System.Windows.Forms.TextBox
    Friend WithEvents textoCaixa As System.Windows.Forms.TextBox
    Friend WithEvents botaoCancelar2 As System.Windows.Forms.Button
    Friend WithEvents botaoGravar2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorDoSaque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoOrdemSaque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents textoMotivo As System.Windows.Forms.Label
End Class
