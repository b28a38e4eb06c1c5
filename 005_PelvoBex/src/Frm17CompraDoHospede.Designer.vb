<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm17CompraDoHospede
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm17CompraDoHospede))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comboServico = New System.Windows.Forms.ComboBox()
        Me.textoHoraEntrada = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoHorasDeDuracao = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDataEntrada = New System.Windows.Forms.DateTimePicker()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.textoValorAdiantado = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoServicoDoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoOcupacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(1061, 411)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.comboServico)
        Me.Panel4.Controls.Add(Me.textoHoraEntrada)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.textoHorasDeDuracao)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.textoDataEntrada)
        Me.Panel4.Controls.Add(Me.botaoGravar)
        Me.Panel4.Controls.Add(Me.textoValorAdiantado)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 52)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1061, 305)
        Me.Panel4.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(72, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 41)
        Me.Label5.TabIndex = 402
        Me.Label5.Text = "SERVIÇO:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboServico
        '
        Me.comboServico.BackColor = System.Drawing.Color.White
        Me.comboServico.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboServico.ForeColor = System.Drawing.Color.Black
        Me.comboServico.FormattingEnabled = True
        Me.comboServico.Location = New System.Drawing.Point(218, 205)
        Me.comboServico.Name = "comboServico"
        Me.comboServico.Size = New System.Drawing.Size(531, 32)
        Me.comboServico.TabIndex = 401
        '
        'textoHoraEntrada
        '
        Me.textoHoraEntrada.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraEntrada.Location = New System.Drawing.Point(738, 33)
        Me.textoHoraEntrada.Name = "textoHoraEntrada"
        Me.textoHoraEntrada.Size = New System.Drawing.Size(200, 27)
        Me.textoHoraEntrada.TabIndex = 61
        Me.textoHoraEntrada.Text = "10H00"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(586, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(146, 27)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Horas:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoHorasDeDuracao
        '
        Me.textoHorasDeDuracao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHorasDeDuracao.Location = New System.Drawing.Point(218, 66)
        Me.textoHorasDeDuracao.Name = "textoHorasDeDuracao"
        Me.textoHorasDeDuracao.Size = New System.Drawing.Size(200, 27)
        Me.textoHorasDeDuracao.TabIndex = 59
        Me.textoHorasDeDuracao.Text = "10H00"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(66, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 27)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Horas:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(66, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 20)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Adiantamento:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataEntrada
        '
        Me.textoDataEntrada.Location = New System.Drawing.Point(218, 40)
        Me.textoDataEntrada.Name = "textoDataEntrada"
        Me.textoDataEntrada.Size = New System.Drawing.Size(337, 20)
        Me.textoDataEntrada.TabIndex = 55
        '
        'botaoGravar
        '
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoGravar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGravar.Image = CType(resources.GetObject("botaoGravar.Image"), System.Drawing.Image)
        Me.botaoGravar.Location = New System.Drawing.Point(318, 256)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(348, 30)
        Me.botaoGravar.TabIndex = 54
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'textoValorAdiantado
        '
        Me.textoValorAdiantado.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorAdiantado.Location = New System.Drawing.Point(218, 109)
        Me.textoValorAdiantado.Name = "textoValorAdiantado"
        Me.textoValorAdiantado.Size = New System.Drawing.Size(348, 27)
        Me.textoValorAdiantado.TabIndex = 53
        Me.textoValorAdiantado.Text = "2"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(66, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 27)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Adiantamento:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rodape)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 357)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1061, 54)
        Me.Panel3.TabIndex = 1
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoQuarto, Me.ToolStripStatusLabel2, Me.rodapeCodigoCategoriaQuarto, Me.ToolStripStatusLabel3, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel5, Me.rodapeCodigoServicoDoQuarto, Me.ToolStripStatusLabel4, Me.rodapeValorTotal, Me.ToolStripStatusLabel6, Me.rodapeCodigoOcupacao})
        Me.rodape.Location = New System.Drawing.Point(0, 32)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(1061, 22)
        Me.rodape.TabIndex = 4
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel1.Text = "Quarto: "
        '
        'rodapeCodigoQuarto
        '
        Me.rodapeCodigoQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoQuarto.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoQuarto.Name = "rodapeCodigoQuarto"
        Me.rodapeCodigoQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel2.Text = "Categoria: "
        '
        'rodapeCodigoCategoriaQuarto
        '
        Me.rodapeCodigoCategoriaQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaQuarto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCategoriaQuarto.Name = "rodapeCodigoCategoriaQuarto"
        Me.rodapeCodigoCategoriaQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriaQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel3.Text = "Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(108, 17)
        Me.ToolStripStatusLabel5.Text = "Serviço do Quarto: "
        '
        'rodapeCodigoServicoDoQuarto
        '
        Me.rodapeCodigoServicoDoQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServicoDoQuarto.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoServicoDoQuarto.Name = "rodapeCodigoServicoDoQuarto"
        Me.rodapeCodigoServicoDoQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoServicoDoQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel4.Text = "Valor total:"
        '
        'rodapeValorTotal
        '
        Me.rodapeValorTotal.Name = "rodapeValorTotal"
        Me.rodapeValorTotal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeValorTotal.Text = "Vazio"
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1061, 52)
        Me.Panel2.TabIndex = 0
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel6.Text = "Ocupacao: "
        '
        'rodapeCodigoOcupacao
        '
        Me.rodapeCodigoOcupacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoOcupacao.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoOcupacao.Name = "rodapeCodigoOcupacao"
        Me.rodapeCodigoOcupacao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoOcupacao.Text = "Vazio"
        '
        'Frm17CompraDoHospede
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1061, 411)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm17CompraDoHospede"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Reserva de Quarto"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents textoValorAdiantado As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoHorasDeDuracao As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoDataEntrada As System.Windows.Forms.DateTimePicker
    Friend WithEvents textoHoraEntrada As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comboServico As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServicoDoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoOcupacao As System.Windows.Forms.ToolStripStatusLabel
End Class
