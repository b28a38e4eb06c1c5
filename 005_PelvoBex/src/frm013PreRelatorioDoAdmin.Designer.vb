<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm013PreRelatorioDoAdmin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm013PreRelatorioDoAdmin))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.selectorProforma = New System.Windows.Forms.CheckBox()
        Me.botaoVisualizar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoGerirBancos = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.radioInternoResumido = New System.Windows.Forms.RadioButton()
        Me.radioInternoDetalhado = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.comboNomes = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboTempo = New System.Windows.Forms.ComboBox()
        Me.textoAno2 = New System.Windows.Forms.ComboBox()
        Me.textoMes2 = New System.Windows.Forms.ComboBox()
        Me.textoDia2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoAno1 = New System.Windows.Forms.ComboBox()
        Me.textoMes1 = New System.Windows.Forms.ComboBox()
        Me.textoDia1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.selectorProforma)
        Me.Panel2.Controls.Add(Me.botaoVisualizar)
        Me.Panel2.Controls.Add(Me.botaoGerirBancos)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.rodape)
        Me.Panel2.Controls.Add(Me.comboNomes)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.comboTempo)
        Me.Panel2.Controls.Add(Me.textoAno2)
        Me.Panel2.Controls.Add(Me.textoMes2)
        Me.Panel2.Controls.Add(Me.textoDia2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.textoAno1)
        Me.Panel2.Controls.Add(Me.textoMes1)
        Me.Panel2.Controls.Add(Me.textoDia1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(563, 390)
        Me.Panel2.TabIndex = 3
        '
        'selectorProforma
        '
        Me.selectorProforma.AutoSize = True
        Me.selectorProforma.Location = New System.Drawing.Point(409, 328)
        Me.selectorProforma.Name = "selectorProforma"
        Me.selectorProforma.Size = New System.Drawing.Size(71, 17)
        Me.selectorProforma.TabIndex = 177
        Me.selectorProforma.Text = "Pró-forma"
        Me.selectorProforma.UseVisualStyleBackColor = True
        '
        'botaoVisualizar
        '
        Me.botaoVisualizar.ActiveBorderThickness = 1
        Me.botaoVisualizar.ActiveCornerRadius = 20
        Me.botaoVisualizar.ActiveFillColor = System.Drawing.Color.Green
        Me.botaoVisualizar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoVisualizar.ActiveLineColor = System.Drawing.Color.Green
        Me.botaoVisualizar.BackColor = System.Drawing.Color.White
        Me.botaoVisualizar.BackgroundImage = CType(resources.GetObject("botaoVisualizar.BackgroundImage"), System.Drawing.Image)
        Me.botaoVisualizar.ButtonText = "Pré-Visualizar"
        Me.botaoVisualizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVisualizar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVisualizar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoVisualizar.IdleBorderThickness = 1
        Me.botaoVisualizar.IdleCornerRadius = 20
        Me.botaoVisualizar.IdleFillColor = System.Drawing.Color.White
        Me.botaoVisualizar.IdleForecolor = System.Drawing.Color.Green
        Me.botaoVisualizar.IdleLineColor = System.Drawing.Color.Green
        Me.botaoVisualizar.Location = New System.Drawing.Point(234, 315)
        Me.botaoVisualizar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoVisualizar.Name = "botaoVisualizar"
        Me.botaoVisualizar.Size = New System.Drawing.Size(137, 41)
        Me.botaoVisualizar.TabIndex = 176
        Me.botaoVisualizar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoGerirBancos
        '
        Me.botaoGerirBancos.ActiveBorderThickness = 1
        Me.botaoGerirBancos.ActiveCornerRadius = 20
        Me.botaoGerirBancos.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoGerirBancos.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGerirBancos.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoGerirBancos.BackColor = System.Drawing.Color.White
        Me.botaoGerirBancos.BackgroundImage = CType(resources.GetObject("botaoGerirBancos.BackgroundImage"), System.Drawing.Image)
        Me.botaoGerirBancos.ButtonText = "Voltar"
        Me.botaoGerirBancos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGerirBancos.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGerirBancos.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGerirBancos.IdleBorderThickness = 1
        Me.botaoGerirBancos.IdleCornerRadius = 20
        Me.botaoGerirBancos.IdleFillColor = System.Drawing.Color.White
        Me.botaoGerirBancos.IdleForecolor = System.Drawing.Color.Red
        Me.botaoGerirBancos.IdleLineColor = System.Drawing.Color.Red
        Me.botaoGerirBancos.Location = New System.Drawing.Point(72, 315)
        Me.botaoGerirBancos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoGerirBancos.Name = "botaoGerirBancos"
        Me.botaoGerirBancos.Size = New System.Drawing.Size(137, 41)
        Me.botaoGerirBancos.TabIndex = 175
        Me.botaoGerirBancos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.radioInternoResumido)
        Me.GroupBox1.Controls.Add(Me.radioInternoDetalhado)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(20, 204)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(513, 104)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Escolha o modelo"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(6, 58)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(121, 21)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Externo (Geral)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'radioInternoResumido
        '
        Me.radioInternoResumido.AutoSize = True
        Me.radioInternoResumido.Location = New System.Drawing.Point(214, 22)
        Me.radioInternoResumido.Name = "radioInternoResumido"
        Me.radioInternoResumido.Size = New System.Drawing.Size(165, 21)
        Me.radioInternoResumido.TabIndex = 1
        Me.radioInternoResumido.TabStop = True
        Me.radioInternoResumido.Text = "Interno (Resumidodo)"
        Me.radioInternoResumido.UseVisualStyleBackColor = True
        '
        'radioInternoDetalhado
        '
        Me.radioInternoDetalhado.AutoSize = True
        Me.radioInternoDetalhado.Location = New System.Drawing.Point(6, 22)
        Me.radioInternoDetalhado.Name = "radioInternoDetalhado"
        Me.radioInternoDetalhado.Size = New System.Drawing.Size(154, 21)
        Me.radioInternoDetalhado.TabIndex = 0
        Me.radioInternoDetalhado.TabStop = True
        Me.radioInternoDetalhado.Text = "Interno (Detalhado)"
        Me.radioInternoDetalhado.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(559, 28)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "RELATÓRIO DE PRESTAÇÃO DE SERVÍÇOS - Seleccionando o periodo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeTipo, Me.ToolStripStatusLabel2, Me.rodapeEhProforma})
        Me.rodape.Location = New System.Drawing.Point(0, 364)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(559, 22)
        Me.rodape.TabIndex = 18
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel1.Text = "Tipo: "
        '
        'rodapeTipo
        '
        Me.rodapeTipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipo.Name = "rodapeTipo"
        Me.rodapeTipo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTipo.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel2.Text = "  Is pró-forma:"
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEhProforma.Text = "False"
        '
        'comboNomes
        '
        Me.comboNomes.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNomes.FormattingEnabled = True
        Me.comboNomes.Items.AddRange(New Object() {"Hoje", "Um Dia", "Um Intervalo"})
        Me.comboNomes.Location = New System.Drawing.Point(165, 40)
        Me.comboNomes.Name = "comboNomes"
        Me.comboNomes.Size = New System.Drawing.Size(384, 30)
        Me.comboNomes.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 30)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Periodo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboTempo
        '
        Me.comboTempo.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTempo.FormattingEnabled = True
        Me.comboTempo.Items.AddRange(New Object() {"Hoje", "Um Dia", "Um Intervalo"})
        Me.comboTempo.Location = New System.Drawing.Point(165, 76)
        Me.comboTempo.Name = "comboTempo"
        Me.comboTempo.Size = New System.Drawing.Size(384, 30)
        Me.comboTempo.TabIndex = 12
        '
        'textoAno2
        '
        Me.textoAno2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAno2.FormattingEnabled = True
        Me.textoAno2.Items.AddRange(New Object() {"2016"})
        Me.textoAno2.Location = New System.Drawing.Point(460, 157)
        Me.textoAno2.Name = "textoAno2"
        Me.textoAno2.Size = New System.Drawing.Size(89, 30)
        Me.textoAno2.TabIndex = 11
        Me.textoAno2.Text = "2016"
        '
        'textoMes2
        '
        Me.textoMes2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMes2.FormattingEnabled = True
        Me.textoMes2.Items.AddRange(New Object() {"JANEIRO", "FEVEREIRO", "MARÇO", "ABRIL", "MAIO", "JUNHO", "JULHO", "AGOSTO", "SETEMBRO", "OUTUBRO", "NOVEMBRO", "DEZEMBRO"})
        Me.textoMes2.Location = New System.Drawing.Point(234, 156)
        Me.textoMes2.Name = "textoMes2"
        Me.textoMes2.Size = New System.Drawing.Size(209, 30)
        Me.textoMes2.TabIndex = 10
        '
        'textoDia2
        '
        Me.textoDia2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDia2.FormattingEnabled = True
        Me.textoDia2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.textoDia2.Location = New System.Drawing.Point(165, 156)
        Me.textoDia2.Name = "textoDia2"
        Me.textoDia2.Size = New System.Drawing.Size(63, 30)
        Me.textoDia2.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 30)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "até:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoAno1
        '
        Me.textoAno1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAno1.FormattingEnabled = True
        Me.textoAno1.Items.AddRange(New Object() {"2019", "2020", "2021"})
        Me.textoAno1.Location = New System.Drawing.Point(460, 117)
        Me.textoAno1.Name = "textoAno1"
        Me.textoAno1.Size = New System.Drawing.Size(89, 30)
        Me.textoAno1.TabIndex = 7
        Me.textoAno1.Text = "2016"
        '
        'textoMes1
        '
        Me.textoMes1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMes1.FormattingEnabled = True
        Me.textoMes1.Items.AddRange(New Object() {"JANEIRO", "FEVEREIRO", "MARÇO", "ABRIL", "MAIO", "JUNHO", "JULHO", "AGOSTO", "SETEMBRO", "OUTUBRO", "NOVEMBRO", "DEZEMBRO"})
        Me.textoMes1.Location = New System.Drawing.Point(234, 115)
        Me.textoMes1.Name = "textoMes1"
        Me.textoMes1.Size = New System.Drawing.Size(209, 30)
        Me.textoMes1.TabIndex = 6
        '
        'textoDia1
        '
        Me.textoDia1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDia1.FormattingEnabled = True
        Me.textoDia1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.textoDia1.Location = New System.Drawing.Point(165, 115)
        Me.textoDia1.Name = "textoDia1"
        Me.textoDia1.Size = New System.Drawing.Size(63, 30)
        Me.textoDia1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 30)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Funcionário:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm013PreRelatorioDoAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 390)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frm013PreRelatorioDoAdmin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents comboNomes As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboTempo As System.Windows.Forms.ComboBox
    Friend WithEvents textoAno2 As System.Windows.Forms.ComboBox
    Friend WithEvents textoMes2 As System.Windows.Forms.ComboBox
    Friend WithEvents textoDia2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoAno1 As System.Windows.Forms.ComboBox
    Friend WithEvents textoMes1 As System.Windows.Forms.ComboBox
    Friend WithEvents textoDia1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTipo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents radioInternoResumido As System.Windows.Forms.RadioButton
    Friend WithEvents radioInternoDetalhado As System.Windows.Forms.RadioButton
    Friend WithEvents botaoVisualizar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoGerirBancos As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents selectorProforma As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
End Class
