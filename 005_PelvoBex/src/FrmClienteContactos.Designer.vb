<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClienteContactos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClienteContactos))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoDataConversa = New System.Windows.Forms.DateTimePicker()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoContacto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIntervalo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboTipo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboCanal = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.botaoCancelar2 = New System.Windows.Forms.Button()
        Me.botaoGravar2 = New System.Windows.Forms.Button()
        Me.textoComentario = New System.Windows.Forms.RichTextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(677, 390)
        Me.Panel1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.textoDataConversa)
        Me.Panel4.Controls.Add(Me.Rodape)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.comboTipo)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.comboCanal)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.botaoCancelar2)
        Me.Panel4.Controls.Add(Me.botaoGravar2)
        Me.Panel4.Controls.Add(Me.textoComentario)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(677, 390)
        Me.Panel4.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(242, 27)
        Me.Label4.TabIndex = 191
        Me.Label4.Text = "DESCRIÇÃO DA CONVERSA:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataConversa
        '
        Me.textoDataConversa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataConversa.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataConversa.Location = New System.Drawing.Point(260, 110)
        Me.textoDataConversa.Name = "textoDataConversa"
        Me.textoDataConversa.Size = New System.Drawing.Size(398, 27)
        Me.textoDataConversa.TabIndex = 190
        '
        'Rodape
        '
        Me.Rodape.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeCodigoContacto, Me.ToolStripStatusLabel9, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel1, Me.rodapeIntervalo})
        Me.Rodape.Location = New System.Drawing.Point(0, 368)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(677, 22)
        Me.Rodape.TabIndex = 189
        Me.Rodape.Text = "   Total: "
        Me.Rodape.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel3.Text = "Id:"
        '
        'rodapeCodigoContacto
        '
        Me.rodapeCodigoContacto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoContacto.Name = "rodapeCodigoContacto"
        Me.rodapeCodigoContacto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoContacto.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel9.Text = "Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(26, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel1.Text = "Intervalo: "
        '
        'rodapeIntervalo
        '
        Me.rodapeIntervalo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIntervalo.ForeColor = System.Drawing.Color.Red
        Me.rodapeIntervalo.Name = "rodapeIntervalo"
        Me.rodapeIntervalo.Size = New System.Drawing.Size(28, 17)
        Me.rodapeIntervalo.Text = "Vazio"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(242, 27)
        Me.Label3.TabIndex = 188
        Me.Label3.Text = "DA DO CONTACTO"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboTipo
        '
        Me.comboTipo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipo.FormattingEnabled = True
        Me.comboTipo.Items.AddRange(New Object() {"Rotina de Marketing", "Cobrança de Dívida", "Informação de Promoção", "Outro Motivo"})
        Me.comboTipo.Location = New System.Drawing.Point(260, 68)
        Me.comboTipo.Name = "comboTipo"
        Me.comboTipo.Size = New System.Drawing.Size(398, 29)
        Me.comboTipo.TabIndex = 187
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(242, 29)
        Me.Label2.TabIndex = 186
        Me.Label2.Text = "NATUREZA DO CONTACTO:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboCanal
        '
        Me.comboCanal.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCanal.FormattingEnabled = True
        Me.comboCanal.Items.AddRange(New Object() {"Telefone", "Email", "WhatsApp", "Facebook", "Visita Presencial", "Outro Canal"})
        Me.comboCanal.Location = New System.Drawing.Point(260, 29)
        Me.comboCanal.Name = "comboCanal"
        Me.comboCanal.Size = New System.Drawing.Size(398, 29)
        Me.comboCanal.TabIndex = 185
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 29)
        Me.Label1.TabIndex = 184
        Me.Label1.Text = "CANAL DE COMUNICAÇÃO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.botaoCancelar2.Location = New System.Drawing.Point(287, 335)
        Me.botaoCancelar2.Name = "botaoCancelar2"
        Me.botaoCancelar2.Size = New System.Drawing.Size(127, 39)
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
        Me.botaoGravar2.Location = New System.Drawing.Point(467, 335)
        Me.botaoGravar2.Name = "botaoGravar2"
        Me.botaoGravar2.Size = New System.Drawing.Size(109, 39)
        Me.botaoGravar2.TabIndex = 172
        Me.botaoGravar2.Text = "Gravar"
        Me.botaoGravar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar2.UseVisualStyleBackColor = True
        '
        'textoComentario
        '
        Me.textoComentario.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentario.Location = New System.Drawing.Point(260, 143)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(398, 176)
        Me.textoComentario.TabIndex = 134
        Me.textoComentario.Text = ""
        '
        'FrmClienteContactos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 390)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmClienteContactos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGO GESTÃO/Registo de Conversa com o cliente"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents botaoCancelar2 As System.Windows.Forms.Button
    Friend WithEvents botaoGravar2 As System.Windows.Forms.Button
    Friend WithEvents textoComentario As System.Windows.Forms.RichTextBox
    Friend WithEvents comboCanal As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoContacto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIntervalo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoDataConversa As System.Windows.Forms.DateTimePicker
End Class
