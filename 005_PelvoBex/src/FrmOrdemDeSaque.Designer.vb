<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrdemDeSaque
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdemDeSaque))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.textoDestino = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.botaoCancelar2 = New System.Windows.Forms.Button()
        Me.botaoGravar2 = New System.Windows.Forms.Button()
        Me.textoValor = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeOperacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPreGasto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(394, 161)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.textoDestino)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.botaoCancelar2)
        Me.Panel4.Controls.Add(Me.botaoGravar2)
        Me.Panel4.Controls.Add(Me.textoValor)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 10)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(394, 121)
        Me.Panel4.TabIndex = 2
        '
        'textoDestino
        '
        Me.textoDestino.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDestino.Location = New System.Drawing.Point(116, 12)
        Me.textoDestino.Name = "textoDestino"
        Me.textoDestino.Size = New System.Drawing.Size(271, 23)
        Me.textoDestino.TabIndex = 179
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 23)
        Me.Label6.TabIndex = 178
        Me.Label6.Text = "FINALIDADE:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.botaoCancelar2.Location = New System.Drawing.Point(132, 74)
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
        Me.botaoGravar2.Location = New System.Drawing.Point(269, 74)
        Me.botaoGravar2.Name = "botaoGravar2"
        Me.botaoGravar2.Size = New System.Drawing.Size(94, 32)
        Me.botaoGravar2.TabIndex = 172
        Me.botaoGravar2.Text = "Gravar"
        Me.botaoGravar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar2.UseVisualStyleBackColor = True
        '
        'textoValor
        '
        Me.textoValor.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValor.Location = New System.Drawing.Point(116, 41)
        Me.textoValor.Name = "textoValor"
        Me.textoValor.Size = New System.Drawing.Size(271, 23)
        Me.textoValor.TabIndex = 169
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 23)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "MONTANTE:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 131)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(394, 30)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(394, 10)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel3.Text = "Id:"
        '
        'rodapeSaque
        '
        Me.rodapeSaque.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaque.Name = "rodapeSaque"
        Me.rodapeSaque.Size = New System.Drawing.Size(28, 17)
        Me.rodapeSaque.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel6.Text = "Total:"
        '
        'rodapeValorTotal
        '
        Me.rodapeValorTotal.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorTotal.Name = "rodapeValorTotal"
        Me.rodapeValorTotal.Size = New System.Drawing.Size(28, 17)
        Me.rodapeValorTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel5.Text = "  Operação:"
        '
        'rodapeOperacao
        '
        Me.rodapeOperacao.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeOperacao.ForeColor = System.Drawing.Color.Green
        Me.rodapeOperacao.Name = "rodapeOperacao"
        Me.rodapeOperacao.Size = New System.Drawing.Size(28, 17)
        Me.rodapeOperacao.Text = "Vazio"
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
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeSaque, Me.ToolStripStatusLabel6, Me.rodapeValorTotal, Me.ToolStripStatusLabel5, Me.rodapeOperacao, Me.ToolStripStatusLabel7, Me.rodapeCodigoCategoria, Me.ToolStripStatusLabel8, Me.rodapeEntidade, Me.ToolStripStatusLabel1, Me.rodapeMes, Me.ToolStripStatusLabel2, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel9, Me.rodapeCodigoPreGasto})
        Me.Rodape.Location = New System.Drawing.Point(0, 139)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(394, 22)
        Me.Rodape.TabIndex = 111
        Me.Rodape.Text = "   Total: "
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel8.Text = "Entidade:"
        '
        'rodapeEntidade
        '
        Me.rodapeEntidade.Name = "rodapeEntidade"
        Me.rodapeEntidade.Size = New System.Drawing.Size(27, 17)
        Me.rodapeEntidade.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel1.Text = "Mês: "
        '
        'rodapeMes
        '
        Me.rodapeMes.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMes.ForeColor = System.Drawing.Color.Blue
        Me.rodapeMes.Name = "rodapeMes"
        Me.rodapeMes.Size = New System.Drawing.Size(28, 17)
        Me.rodapeMes.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel2.Text = "Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel9.Text = " CodigoDoPreGasto: "
        '
        'rodapeCodigoPreGasto
        '
        Me.rodapeCodigoPreGasto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPreGasto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoPreGasto.Name = "rodapeCodigoPreGasto"
        Me.rodapeCodigoPreGasto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoPreGasto.Text = "Vazio"
        '
        'FrmOrdemDeSaque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 161)
        Me.ControlBox = False
        Me.Controls.Add(Me.Rodape)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmOrdemDeSaque"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de Ordens de saque"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoValor As System.Windows.Forms.TextBox
    Friend WithEvents botaoCancelar2 As System.Windows.Forms.Button
    Friend WithEvents botaoGravar2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeOperacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoDestino As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreGasto As System.Windows.Forms.ToolStripStatusLabel
End Class
