<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGastosExtorno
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGastosExtorno))
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Panel4 = New System.Windows.Forms.Panel()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.textoComentario = New System.Windows.Forms.RichTextBox()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.legendaHistoricoAntigo = New System.Windows.Forms.Label()
    Me.legendaValorCaixaBanco = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.legendaPrecoCompra = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.legendaRubrica = New System.Windows.Forms.Label()
    Me.legendaNomeCliene = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.botaoCancelar2 = New System.Windows.Forms.Button()
    Me.botaoGravar2 = New System.Windows.Forms.Button()
    Me.Panel3 = New System.Windows.Forms.Panel()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoCompra = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeValorTotal = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeOperacao = New System.Windows.Forms.ToolStripStatusLabel()
    Me.Rodape = New System.Windows.Forms.StatusStrip()
    Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeCodigoCliForne = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeValorcaixa = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Panel1.SuspendLayout()
    Me.Panel4.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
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
    Me.Panel1.Size = New System.Drawing.Size(814, 477)
    Me.Panel1.TabIndex = 0
    '
    'Panel4
    '
    Me.Panel4.BackColor = System.Drawing.Color.White
    Me.Panel4.Controls.Add(Me.GroupBox2)
    Me.Panel4.Controls.Add(Me.GroupBox1)
    Me.Panel4.Controls.Add(Me.botaoCancelar2)
    Me.Panel4.Controls.Add(Me.botaoGravar2)
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel4.Location = New System.Drawing.Point(0, 22)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(814, 425)
    Me.Panel4.TabIndex = 2
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.textoComentario)
    Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox2.Location = New System.Drawing.Point(12, 253)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(790, 128)
    Me.GroupBox2.TabIndex = 187
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Porque razão pretende anular o lançamento?"
    '
    'textoComentario
    '
    Me.textoComentario.BackColor = System.Drawing.SystemColors.Info
    Me.textoComentario.Dock = System.Windows.Forms.DockStyle.Fill
    Me.textoComentario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.textoComentario.Location = New System.Drawing.Point(3, 19)
    Me.textoComentario.Name = "textoComentario"
    Me.textoComentario.Size = New System.Drawing.Size(784, 106)
    Me.textoComentario.TabIndex = 134
    Me.textoComentario.Text = ""
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.Label5)
    Me.GroupBox1.Controls.Add(Me.legendaHistoricoAntigo)
    Me.GroupBox1.Controls.Add(Me.legendaValorCaixaBanco)
    Me.GroupBox1.Controls.Add(Me.Label10)
    Me.GroupBox1.Controls.Add(Me.legendaPrecoCompra)
    Me.GroupBox1.Controls.Add(Me.Label6)
    Me.GroupBox1.Controls.Add(Me.legendaRubrica)
    Me.GroupBox1.Controls.Add(Me.legendaNomeCliene)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.Label1)
    Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(12, 7)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(790, 232)
    Me.GroupBox1.TabIndex = 186
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Detalhes do registo"
    '
    'legendaHistoricoAntigo
    '
    Me.legendaHistoricoAntigo.BackColor = System.Drawing.Color.White
    Me.legendaHistoricoAntigo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaHistoricoAntigo.Location = New System.Drawing.Point(229, 163)
    Me.legendaHistoricoAntigo.Name = "legendaHistoricoAntigo"
    Me.legendaHistoricoAntigo.Size = New System.Drawing.Size(555, 58)
    Me.legendaHistoricoAntigo.TabIndex = 179
    Me.legendaHistoricoAntigo.Text = "Histórico da transação"
    Me.legendaHistoricoAntigo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'legendaValorCaixaBanco
    '
    Me.legendaValorCaixaBanco.BackColor = System.Drawing.Color.White
    Me.legendaValorCaixaBanco.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaValorCaixaBanco.Location = New System.Drawing.Point(229, 126)
    Me.legendaValorCaixaBanco.Name = "legendaValorCaixaBanco"
    Me.legendaValorCaixaBanco.Size = New System.Drawing.Size(555, 30)
    Me.legendaValorCaixaBanco.TabIndex = 183
    Me.legendaValorCaixaBanco.Text = "Valor da caixa e do Baco"
    Me.legendaValorCaixaBanco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label10
    '
    Me.Label10.BackColor = System.Drawing.Color.White
    Me.Label10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.Location = New System.Drawing.Point(4, 19)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(217, 29)
    Me.Label10.TabIndex = 155
    Me.Label10.Text = "NOME DA RÚBRICA:"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'legendaPrecoCompra
    '
    Me.legendaPrecoCompra.BackColor = System.Drawing.Color.White
    Me.legendaPrecoCompra.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaPrecoCompra.Location = New System.Drawing.Point(229, 89)
    Me.legendaPrecoCompra.Name = "legendaPrecoCompra"
    Me.legendaPrecoCompra.Size = New System.Drawing.Size(555, 30)
    Me.legendaPrecoCompra.TabIndex = 181
    Me.legendaPrecoCompra.Text = "Valor do registo"
    Me.legendaPrecoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.Color.White
    Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.Location = New System.Drawing.Point(4, 53)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(217, 30)
    Me.Label6.TabIndex = 175
    Me.Label6.Text = "CLIENTE/FORNECEDOR:"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'legendaRubrica
    '
    Me.legendaRubrica.BackColor = System.Drawing.Color.White
    Me.legendaRubrica.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaRubrica.Location = New System.Drawing.Point(229, 19)
    Me.legendaRubrica.Name = "legendaRubrica"
    Me.legendaRubrica.Size = New System.Drawing.Size(555, 29)
    Me.legendaRubrica.TabIndex = 176
    Me.legendaRubrica.Text = "Nome da Rubrica"
    Me.legendaRubrica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'legendaNomeCliene
    '
    Me.legendaNomeCliene.BackColor = System.Drawing.Color.White
    Me.legendaNomeCliene.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.legendaNomeCliene.Location = New System.Drawing.Point(229, 53)
    Me.legendaNomeCliene.Name = "legendaNomeCliene"
    Me.legendaNomeCliene.Size = New System.Drawing.Size(555, 30)
    Me.legendaNomeCliene.TabIndex = 177
    Me.legendaNomeCliene.Text = "Nome do Cliente/Fornecedor"
    Me.legendaNomeCliene.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.White
    Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(4, 89)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(217, 30)
    Me.Label3.TabIndex = 180
    Me.Label3.Text = "VALOR TOTAL:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.White
    Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(4, 163)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(217, 58)
    Me.Label1.TabIndex = 178
    Me.Label1.Text = "DESCRIÇÃO/HISTÓRICO):"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
    Me.botaoCancelar2.Location = New System.Drawing.Point(253, 387)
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
    Me.botaoGravar2.Location = New System.Drawing.Point(390, 387)
    Me.botaoGravar2.Name = "botaoGravar2"
    Me.botaoGravar2.Size = New System.Drawing.Size(94, 32)
    Me.botaoGravar2.TabIndex = 172
    Me.botaoGravar2.Text = "Gravar"
    Me.botaoGravar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.botaoGravar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.botaoGravar2.UseVisualStyleBackColor = True
    '
    'Panel3
    '
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel3.Location = New System.Drawing.Point(0, 447)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(814, 30)
    Me.Panel3.TabIndex = 1
    Me.Panel3.Visible = False
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.White
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(814, 22)
    Me.Panel2.TabIndex = 0
    Me.Panel2.Visible = False
    '
    'ToolStripStatusLabel3
    '
    Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
    Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(14, 17)
    Me.ToolStripStatusLabel3.Text = "Id:"
    '
    'rodapeCodigoCompra
    '
    Me.rodapeCodigoCompra.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeCodigoCompra.Name = "rodapeCodigoCompra"
    Me.rodapeCodigoCompra.Size = New System.Drawing.Size(28, 17)
    Me.rodapeCodigoCompra.Text = "Vazio"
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
    'Rodape
    '
    Me.Rodape.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeCodigoCompra, Me.ToolStripStatusLabel6, Me.rodapeValorTotal, Me.ToolStripStatusLabel5, Me.rodapeOperacao, Me.ToolStripStatusLabel8, Me.rodapeEntidade, Me.ToolStripStatusLabel9, Me.rodapeCodigoCliForne, Me.ToolStripStatusLabel1, Me.rodapeValorcaixa, Me.ToolStripStatusLabel4, Me.rodapeValorBanco})
    Me.Rodape.Location = New System.Drawing.Point(0, 455)
    Me.Rodape.Name = "Rodape"
    Me.Rodape.Size = New System.Drawing.Size(814, 22)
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
    'ToolStripStatusLabel9
    '
    Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
    Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(41, 17)
    Me.ToolStripStatusLabel9.Text = "CliForne: "
    '
    'rodapeCodigoCliForne
    '
    Me.rodapeCodigoCliForne.Name = "rodapeCodigoCliForne"
    Me.rodapeCodigoCliForne.Size = New System.Drawing.Size(27, 17)
    Me.rodapeCodigoCliForne.Text = "Vazio"
    '
    'ToolStripStatusLabel1
    '
    Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
    Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(31, 17)
    Me.ToolStripStatusLabel1.Text = "Caixa: "
    '
    'rodapeValorcaixa
    '
    Me.rodapeValorcaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeValorcaixa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.rodapeValorcaixa.Name = "rodapeValorcaixa"
    Me.rodapeValorcaixa.Size = New System.Drawing.Size(34, 17)
    Me.rodapeValorcaixa.Text = "Vazio"
    '
    'ToolStripStatusLabel4
    '
    Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
    Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(33, 17)
    Me.ToolStripStatusLabel4.Text = "Banco: "
    '
    'rodapeValorBanco
    '
    Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rodapeValorBanco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.rodapeValorBanco.Name = "rodapeValorBanco"
    Me.rodapeValorBanco.Size = New System.Drawing.Size(34, 17)
    Me.rodapeValorBanco.Text = "Vazio"
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.White
    Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(5, 126)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(217, 30)
    Me.Label5.TabIndex = 184
    Me.Label5.Text = "DETALHE DOS VALOES:"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'FrmGastosExtorno
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(814, 477)
    Me.ControlBox = False
    Me.Controls.Add(Me.Rodape)
    Me.Controls.Add(Me.Panel1)
    Me.Name = "FrmGastosExtorno"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "ANGO GESTÃO/Rectificando lançamento"
    Me.Panel1.ResumeLayout(False)
    Me.Panel4.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.Rodape.ResumeLayout(False)
    Me.Rodape.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Panel4 As System.Windows.Forms.Panel
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents textoComentario As System.Windows.Forms.RichTextBox
  Friend WithEvents botaoCancelar2 As System.Windows.Forms.Button
  Friend WithEvents botaoGravar2 As System.Windows.Forms.Button
  Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoCompra As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeValorTotal As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeOperacao As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
  Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents rodapeCodigoCliForne As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label6 As Label
  Friend WithEvents legendaValorCaixaBanco As Label
  Friend WithEvents legendaPrecoCompra As Label
  Friend WithEvents Label3 As Label
  Friend WithEvents legendaHistoricoAntigo As Label
  Friend WithEvents Label1 As Label
  Friend WithEvents legendaNomeCliene As Label
  Friend WithEvents legendaRubrica As Label
  Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
  Friend WithEvents rodapeValorcaixa As ToolStripStatusLabel
  Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
  Friend WithEvents rodapeValorBanco As ToolStripStatusLabel
  Friend WithEvents GroupBox2 As GroupBox
  Friend WithEvents GroupBox1 As GroupBox
  Friend WithEvents Label10 As Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
