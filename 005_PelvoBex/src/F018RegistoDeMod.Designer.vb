<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F018RegistoDeMod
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
        Me.legendaErros = New System.Windows.Forms.Label()
        Me.textoValorBanco = New System.Windows.Forms.RichTextBox()
        Me.textoValorCaixa = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoValor = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.botaoLancamento = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFabrica = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdPacote = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeConta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.textoNomeFuncionario = New System.Windows.Forms.RichTextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'legendaErros
        '
        Me.legendaErros.BackColor = System.Drawing.SystemColors.Control
        Me.legendaErros.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaErros.ForeColor = System.Drawing.Color.Red
        Me.legendaErros.Location = New System.Drawing.Point(11, 186)
        Me.legendaErros.Name = "legendaErros"
        Me.legendaErros.Size = New System.Drawing.Size(482, 31)
        Me.legendaErros.TabIndex = 324
        Me.legendaErros.Text = "..."
        Me.legendaErros.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoValorBanco
        '
        Me.textoValorBanco.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorBanco.Location = New System.Drawing.Point(159, 146)
        Me.textoValorBanco.Name = "textoValorBanco"
        Me.textoValorBanco.Size = New System.Drawing.Size(131, 32)
        Me.textoValorBanco.TabIndex = 318
        Me.textoValorBanco.Text = ""
        '
        'textoValorCaixa
        '
        Me.textoValorCaixa.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCaixa.Location = New System.Drawing.Point(159, 111)
        Me.textoValorCaixa.Name = "textoValorCaixa"
        Me.textoValorCaixa.Size = New System.Drawing.Size(131, 32)
        Me.textoValorCaixa.TabIndex = 317
        Me.textoValorCaixa.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(296, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(197, 32)
        Me.Label3.TabIndex = 309
        Me.Label3.Text = "KWANZAS"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(296, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(197, 32)
        Me.Label5.TabIndex = 308
        Me.Label5.Text = "KWANZAS"
        '
        'textoValor
        '
        Me.textoValor.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValor.Location = New System.Drawing.Point(159, 76)
        Me.textoValor.Name = "textoValor"
        Me.textoValor.Size = New System.Drawing.Size(131, 32)
        Me.textoValor.TabIndex = 316
        Me.textoValor.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(296, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 32)
        Me.Label6.TabIndex = 310
        Me.Label6.Text = "KWANZAS"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 32)
        Me.Label10.TabIndex = 315
        Me.Label10.Text = "Valor:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoLancamento
        '
        Me.botaoLancamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoLancamento.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoLancamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botaoLancamento.Location = New System.Drawing.Point(3, 263)
        Me.botaoLancamento.Name = "botaoLancamento"
        Me.botaoLancamento.Size = New System.Drawing.Size(489, 46)
        Me.botaoLancamento.TabIndex = 307
        Me.botaoLancamento.Text = "CONCLUIR OERAÇÃO"
        Me.botaoLancamento.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 32)
        Me.Label1.TabIndex = 325
        Me.Label1.Text = "Caixa:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 32)
        Me.Label7.TabIndex = 326
        Me.Label7.Text = "Banco:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.rodapeCodigoFabrica, Me.ToolStripStatusLabel1, Me.rodapeIdPacote, Me.ToolStripStatusLabel2, Me.rodapeConta})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 323)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(506, 22)
        Me.StatusStrip1.TabIndex = 328
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel5.Text = "Fábrica: "
        '
        'rodapeCodigoFabrica
        '
        Me.rodapeCodigoFabrica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFabrica.Name = "rodapeCodigoFabrica"
        Me.rodapeCodigoFabrica.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFabrica.Text = "vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel1.Text = "Pacote: "
        '
        'rodapeIdPacote
        '
        Me.rodapeIdPacote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdPacote.Name = "rodapeIdPacote"
        Me.rodapeIdPacote.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdPacote.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel2.Text = "  Conta: "
        '
        'rodapeConta
        '
        Me.rodapeConta.Font = New System.Drawing.Font("Segoe UI", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeConta.Name = "rodapeConta"
        Me.rodapeConta.Size = New System.Drawing.Size(30, 17)
        Me.rodapeConta.Text = "Vazio"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 32)
        Me.Label11.TabIndex = 330
        Me.Label11.Text = "Funcionário:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNomeFuncionario
        '
        Me.textoNomeFuncionario.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeFuncionario.Location = New System.Drawing.Point(159, 41)
        Me.textoNomeFuncionario.Name = "textoNomeFuncionario"
        Me.textoNomeFuncionario.Size = New System.Drawing.Size(334, 32)
        Me.textoNomeFuncionario.TabIndex = 332
        Me.textoNomeFuncionario.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(9, 227)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(306, 19)
        Me.CheckBox1.TabIndex = 333
        Me.CheckBox1.Text = "Mostrar balancete de verificação, após o lançamento"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.botaoLancamento)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.textoNomeFuncionario)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.textoValor)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoValorCaixa)
        Me.Panel1.Controls.Add(Me.legendaErros)
        Me.Panel1.Controls.Add(Me.textoValorBanco)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(506, 323)
        Me.Panel1.TabIndex = 334
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(502, 32)
        Me.Label2.TabIndex = 334
        Me.Label2.Text = "REGISTO DE MÃO-DE-OBRA DIREITA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F018RegistoDeMod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(506, 345)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "F018RegistoDeMod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REGISTO DE MOD"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents legendaErros As System.Windows.Forms.Label
    Friend WithEvents textoValorBanco As System.Windows.Forms.RichTextBox
    Friend WithEvents textoValorCaixa As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoValor As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents botaoLancamento As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdPacote As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFabrica As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoNomeFuncionario As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeConta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
