<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFuncionariosLista10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFuncionariosLista10))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPaginaLivro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.legendaInformacao = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoCancelar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboMes = New System.Windows.Forms.ComboBox()
        Me.legendaMes = New System.Windows.Forms.Label()
        Me.comboAno = New System.Windows.Forms.ComboBox()
        Me.legendaAno = New System.Windows.Forms.Label()
        Me.legendaValidacao = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.botaoImprimir = New System.Windows.Forms.Button()
        Me.botaoRecarregar = New System.Windows.Forms.Button()
        Me.selectorListaPontualidade = New System.Windows.Forms.RadioButton()
        Me.selectorListaBanco = New System.Windows.Forms.RadioButton()
        Me.selectorListaFaltas = New System.Windows.Forms.RadioButton()
        Me.selectorLista01 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoData = New System.Windows.Forms.DateTimePicker()
        Me.Rodape.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 10
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(1303, 795)
        Me.ReportViewer1.TabIndex = 0
        '
        'Rodape
        '
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapModelo, Me.ToolStripStatusLabel2, Me.rodapeCodigoPaginaLivro})
        Me.Rodape.Location = New System.Drawing.Point(0, 795)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.Rodape.Size = New System.Drawing.Size(1524, 25)
        Me.Rodape.TabIndex = 1
        Me.Rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(80, 20)
        Me.ToolStripStatusLabel1.Text = "   Modelo: "
        '
        'rodapModelo
        '
        Me.rodapModelo.Name = "rodapModelo"
        Me.rodapModelo.Size = New System.Drawing.Size(46, 20)
        Me.rodapModelo.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(116, 20)
        Me.ToolStripStatusLabel2.Text = "Página do livro: "
        '
        'rodapeCodigoPaginaLivro
        '
        Me.rodapeCodigoPaginaLivro.Name = "rodapeCodigoPaginaLivro"
        Me.rodapeCodigoPaginaLivro.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoPaginaLivro.Text = "Vazio"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1524, 795)
        Me.Panel1.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.legendaInformacao)
        Me.Panel3.Controls.Add(Me.ReportViewer1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(221, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1303, 795)
        Me.Panel3.TabIndex = 2
        '
        'legendaInformacao
        '
        Me.legendaInformacao.BackColor = System.Drawing.Color.White
        Me.legendaInformacao.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaInformacao.ForeColor = System.Drawing.Color.Red
        Me.legendaInformacao.Location = New System.Drawing.Point(161, 214)
        Me.legendaInformacao.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaInformacao.Name = "legendaInformacao"
        Me.legendaInformacao.Size = New System.Drawing.Size(776, 116)
        Me.legendaInformacao.TabIndex = 6
        Me.legendaInformacao.Text = "NÃO EXISTEM DOCUMENTOS PARA MOSTRAR"
        Me.legendaInformacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaInformacao.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.selectorListaPontualidade)
        Me.Panel2.Controls.Add(Me.selectorListaBanco)
        Me.Panel2.Controls.Add(Me.selectorListaFaltas)
        Me.Panel2.Controls.Add(Me.selectorLista01)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.textoData)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(221, 795)
        Me.Panel2.TabIndex = 1
        '
        'botaoCancelar
        '
        Me.botaoCancelar.ActiveBorderThickness = 1
        Me.botaoCancelar.ActiveCornerRadius = 20
        Me.botaoCancelar.ActiveFillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botaoCancelar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoCancelar.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoCancelar.BackColor = System.Drawing.Color.White
        Me.botaoCancelar.BackgroundImage = CType(resources.GetObject("botaoCancelar.BackgroundImage"), System.Drawing.Image)
        Me.botaoCancelar.ButtonText = "Fechar"
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoCancelar.IdleBorderThickness = 1
        Me.botaoCancelar.IdleCornerRadius = 20
        Me.botaoCancelar.IdleFillColor = System.Drawing.Color.White
        Me.botaoCancelar.IdleForecolor = System.Drawing.Color.Red
        Me.botaoCancelar.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botaoCancelar.Location = New System.Drawing.Point(9, 28)
        Me.botaoCancelar.Margin = New System.Windows.Forms.Padding(5)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(184, 50)
        Me.botaoCancelar.TabIndex = 179
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.comboMes)
        Me.GroupBox2.Controls.Add(Me.legendaMes)
        Me.GroupBox2.Controls.Add(Me.comboAno)
        Me.GroupBox2.Controls.Add(Me.legendaAno)
        Me.GroupBox2.Controls.Add(Me.legendaValidacao)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 421)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(200, 251)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informe o periodo"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(4, 178)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 69)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "OBS: Para ver o mapa que inclui pontualidade/faltas, devemos seleccionar o Ano e " & _
    "o Mês"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'comboMes
        '
        Me.comboMes.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMes.FormattingEnabled = True
        Me.comboMes.Items.AddRange(New Object() {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"})
        Me.comboMes.Location = New System.Drawing.Point(13, 117)
        Me.comboMes.Margin = New System.Windows.Forms.Padding(4)
        Me.comboMes.Name = "comboMes"
        Me.comboMes.Size = New System.Drawing.Size(156, 29)
        Me.comboMes.TabIndex = 49
        '
        'legendaMes
        '
        Me.legendaMes.BackColor = System.Drawing.Color.White
        Me.legendaMes.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMes.Location = New System.Drawing.Point(15, 89)
        Me.legendaMes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaMes.Name = "legendaMes"
        Me.legendaMes.Size = New System.Drawing.Size(156, 25)
        Me.legendaMes.TabIndex = 45
        Me.legendaMes.Text = "Mês:"
        '
        'comboAno
        '
        Me.comboAno.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAno.FormattingEnabled = True
        Me.comboAno.Location = New System.Drawing.Point(13, 54)
        Me.comboAno.Margin = New System.Windows.Forms.Padding(4)
        Me.comboAno.Name = "comboAno"
        Me.comboAno.Size = New System.Drawing.Size(156, 29)
        Me.comboAno.TabIndex = 50
        '
        'legendaAno
        '
        Me.legendaAno.BackColor = System.Drawing.Color.White
        Me.legendaAno.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaAno.Location = New System.Drawing.Point(15, 26)
        Me.legendaAno.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaAno.Name = "legendaAno"
        Me.legendaAno.Size = New System.Drawing.Size(156, 25)
        Me.legendaAno.TabIndex = 46
        Me.legendaAno.Text = "Ano:"
        '
        'legendaValidacao
        '
        Me.legendaValidacao.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacao.ForeColor = System.Drawing.Color.Red
        Me.legendaValidacao.Location = New System.Drawing.Point(13, 156)
        Me.legendaValidacao.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaValidacao.Name = "legendaValidacao"
        Me.legendaValidacao.Size = New System.Drawing.Size(179, 21)
        Me.legendaValidacao.TabIndex = 51
        Me.legendaValidacao.Text = "Seleccione o Mês e o ano"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.botaoCancelar)
        Me.GroupBox1.Controls.Add(Me.botaoImprimir)
        Me.GroupBox1.Controls.Add(Me.botaoRecarregar)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(205, 185)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Acções"
        '
        'botaoImprimir
        '
        Me.botaoImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoImprimir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoImprimir.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoImprimir.Image = CType(resources.GetObject("botaoImprimir.Image"), System.Drawing.Image)
        Me.botaoImprimir.Location = New System.Drawing.Point(8, 90)
        Me.botaoImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.botaoImprimir.Name = "botaoImprimir"
        Me.botaoImprimir.Size = New System.Drawing.Size(179, 38)
        Me.botaoImprimir.TabIndex = 44
        Me.botaoImprimir.Text = "Imprimir"
        Me.botaoImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoImprimir.UseVisualStyleBackColor = True
        '
        'botaoRecarregar
        '
        Me.botaoRecarregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRecarregar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRecarregar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRecarregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRecarregar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRecarregar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRecarregar.Image = CType(resources.GetObject("botaoRecarregar.Image"), System.Drawing.Image)
        Me.botaoRecarregar.Location = New System.Drawing.Point(8, 133)
        Me.botaoRecarregar.Margin = New System.Windows.Forms.Padding(4)
        Me.botaoRecarregar.Name = "botaoRecarregar"
        Me.botaoRecarregar.Size = New System.Drawing.Size(179, 38)
        Me.botaoRecarregar.TabIndex = 43
        Me.botaoRecarregar.Text = "Recarregar"
        Me.botaoRecarregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRecarregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRecarregar.UseVisualStyleBackColor = True
        '
        'selectorListaPontualidade
        '
        Me.selectorListaPontualidade.AutoSize = True
        Me.selectorListaPontualidade.BackColor = System.Drawing.Color.White
        Me.selectorListaPontualidade.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.selectorListaPontualidade.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorListaPontualidade.Location = New System.Drawing.Point(13, 384)
        Me.selectorListaPontualidade.Margin = New System.Windows.Forms.Padding(4)
        Me.selectorListaPontualidade.Name = "selectorListaPontualidade"
        Me.selectorListaPontualidade.Size = New System.Drawing.Size(187, 25)
        Me.selectorListaPontualidade.TabIndex = 53
        Me.selectorListaPontualidade.Text = "Lista/Pontualidade"
        Me.selectorListaPontualidade.UseVisualStyleBackColor = False
        '
        'selectorListaBanco
        '
        Me.selectorListaBanco.AutoSize = True
        Me.selectorListaBanco.BackColor = System.Drawing.Color.White
        Me.selectorListaBanco.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.selectorListaBanco.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorListaBanco.Location = New System.Drawing.Point(13, 319)
        Me.selectorListaBanco.Margin = New System.Windows.Forms.Padding(4)
        Me.selectorListaBanco.Name = "selectorListaBanco"
        Me.selectorListaBanco.Size = New System.Drawing.Size(183, 23)
        Me.selectorListaBanco.TabIndex = 52
        Me.selectorListaBanco.Text = "Com dados bancários"
        Me.selectorListaBanco.UseVisualStyleBackColor = False
        '
        'selectorListaFaltas
        '
        Me.selectorListaFaltas.AutoSize = True
        Me.selectorListaFaltas.BackColor = System.Drawing.Color.White
        Me.selectorListaFaltas.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.selectorListaFaltas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorListaFaltas.Location = New System.Drawing.Point(13, 351)
        Me.selectorListaFaltas.Margin = New System.Windows.Forms.Padding(4)
        Me.selectorListaFaltas.Name = "selectorListaFaltas"
        Me.selectorListaFaltas.Size = New System.Drawing.Size(163, 25)
        Me.selectorListaFaltas.TabIndex = 48
        Me.selectorListaFaltas.Text = "Lista com Faltas"
        Me.selectorListaFaltas.UseVisualStyleBackColor = False
        '
        'selectorLista01
        '
        Me.selectorLista01.AutoSize = True
        Me.selectorLista01.BackColor = System.Drawing.Color.White
        Me.selectorLista01.Checked = True
        Me.selectorLista01.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.selectorLista01.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorLista01.Location = New System.Drawing.Point(13, 286)
        Me.selectorLista01.Margin = New System.Windows.Forms.Padding(4)
        Me.selectorLista01.Name = "selectorLista01"
        Me.selectorLista01.Size = New System.Drawing.Size(131, 25)
        Me.selectorLista01.TabIndex = 47
        Me.selectorLista01.TabStop = True
        Me.selectorLista01.Text = "Lista Normal"
        Me.selectorLista01.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 214)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Data:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoData
        '
        Me.textoData.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoData.Location = New System.Drawing.Point(16, 240)
        Me.textoData.Margin = New System.Windows.Forms.Padding(4)
        Me.textoData.Name = "textoData"
        Me.textoData.Size = New System.Drawing.Size(195, 27)
        Me.textoData.TabIndex = 0
        '
        'FrmFuncionariosLista10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1524, 820)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Rodape)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmFuncionariosLista10"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Mapa de Funcionários"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPaginaLivro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents textoData As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoRecarregar As System.Windows.Forms.Button
    Friend WithEvents botaoImprimir As System.Windows.Forms.Button
    Friend WithEvents selectorListaPontualidade As System.Windows.Forms.RadioButton
    Friend WithEvents selectorListaBanco As System.Windows.Forms.RadioButton
    Friend WithEvents legendaValidacao As System.Windows.Forms.Label
    Friend WithEvents comboAno As System.Windows.Forms.ComboBox
    Friend WithEvents comboMes As System.Windows.Forms.ComboBox
    Friend WithEvents selectorListaFaltas As System.Windows.Forms.RadioButton
    Friend WithEvents selectorLista01 As System.Windows.Forms.RadioButton
    Friend WithEvents legendaAno As System.Windows.Forms.Label
    Friend WithEvents legendaMes As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaInformacao As System.Windows.Forms.Label
    Friend WithEvents botaoCancelar As Bunifu.Framework.UI.BunifuThinButton2
End Class
