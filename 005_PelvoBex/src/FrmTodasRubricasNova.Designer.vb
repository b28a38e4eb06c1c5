<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTodasRubricasNova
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTodasRubricasNova))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.textoConta = New System.Windows.Forms.Label()
        Me.textoValorPrevisto = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.botaoCancelar2 = New System.Windows.Forms.Button()
        Me.botaoGravar2 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoRubrica = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoOrcamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(322, 181)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.textoConta)
        Me.Panel4.Controls.Add(Me.textoValorPrevisto)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.botaoCancelar2)
        Me.Panel4.Controls.Add(Me.botaoGravar2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(322, 151)
        Me.Panel4.TabIndex = 0
        '
        'textoConta
        '
        Me.textoConta.BackColor = System.Drawing.Color.Transparent
        Me.textoConta.Dock = System.Windows.Forms.DockStyle.Top
        Me.textoConta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoConta.ForeColor = System.Drawing.Color.Blue
        Me.textoConta.Location = New System.Drawing.Point(0, 0)
        Me.textoConta.Name = "textoConta"
        Me.textoConta.Size = New System.Drawing.Size(322, 23)
        Me.textoConta.TabIndex = 183
        Me.textoConta.Text = "Nome da Conta/categoria gasto"
        Me.textoConta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoValorPrevisto
        '
        Me.textoValorPrevisto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textoValorPrevisto.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorPrevisto.Location = New System.Drawing.Point(17, 69)
        Me.textoValorPrevisto.Name = "textoValorPrevisto"
        Me.textoValorPrevisto.Size = New System.Drawing.Size(257, 41)
        Me.textoValorPrevisto.TabIndex = 0
        Me.textoValorPrevisto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 32)
        Me.Label1.TabIndex = 178
        Me.Label1.Text = "VALOR PREVISTO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.botaoCancelar2.Location = New System.Drawing.Point(17, 116)
        Me.botaoCancelar2.Name = "botaoCancelar2"
        Me.botaoCancelar2.Size = New System.Drawing.Size(119, 32)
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
        Me.botaoGravar2.Location = New System.Drawing.Point(155, 116)
        Me.botaoGravar2.Name = "botaoGravar2"
        Me.botaoGravar2.Size = New System.Drawing.Size(119, 32)
        Me.botaoGravar2.TabIndex = 172
        Me.botaoGravar2.Text = "Gravar"
        Me.botaoGravar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Rodape)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 151)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(322, 30)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'Rodape
        '
        Me.Rodape.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeCodigoRubrica, Me.ToolStripStatusLabel1, Me.rodapeCodigoOrcamento})
        Me.Rodape.Location = New System.Drawing.Point(0, 8)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(322, 22)
        Me.Rodape.TabIndex = 112
        Me.Rodape.Text = "   Total: "
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel3.Text = "Id:"
        '
        'rodapeCodigoRubrica
        '
        Me.rodapeCodigoRubrica.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoRubrica.Name = "rodapeCodigoRubrica"
        Me.rodapeCodigoRubrica.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoRubrica.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel1.Text = "Orçamento: "
        '
        'rodapeCodigoOrcamento
        '
        Me.rodapeCodigoOrcamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoOrcamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoOrcamento.Name = "rodapeCodigoOrcamento"
        Me.rodapeCodigoOrcamento.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoOrcamento.Text = "Vazio"
        '
        'FrmTodasRubricasNova
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 181)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTodasRubricasNova"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ango Gestão/Actualizando uma Rubrica"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents textoConta As System.Windows.Forms.Label
    Friend WithEvents textoValorPrevisto As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoCancelar2 As System.Windows.Forms.Button
    Friend WithEvents botaoGravar2 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoRubrica As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoOrcamento As System.Windows.Forms.ToolStripStatusLabel
End Class
