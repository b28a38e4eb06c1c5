<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz01ConfiguracoesRH
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz01ConfiguracoesRH))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SemOAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelCentral = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaGeral = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboTipoDeCalculo = New System.Windows.Forms.ComboBox()
        Me.selectorMultiProcessamentoSalarial = New System.Windows.Forms.CheckBox()
        Me.botaoVerFolha = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboFolha = New System.Windows.Forms.ComboBox()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeHoraEntrada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMinutoEntrada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeHoraSaida = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMinutoSaida = New System.Windows.Forms.ToolStripStatusLabel()
        Me.validacaoHoraSaida = New System.Windows.Forms.Label()
        Me.validacaoHoraEntrada = New System.Windows.Forms.Label()
        Me.textoHoraSaida1 = New System.Windows.Forms.MaskedTextBox()
        Me.textoHoraEntrada1 = New System.Windows.Forms.MaskedTextBox()
        Me.selectorColectarINSS = New System.Windows.Forms.CheckBox()
        Me.selectorUsarescalao = New System.Windows.Forms.CheckBox()
        Me.selectorTributarSubssidioDaFuncao = New System.Windows.Forms.CheckBox()
        Me.selectorAssinantePodeRubricar = New System.Windows.Forms.CheckBox()
        Me.selectorControlarHorasNasPresencas = New System.Windows.Forms.CheckBox()
        Me.textoIdadeMaxima = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.textoIdadeMinima = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoINSS = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoInss2 = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoGravar1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.selectorHoraExtraAuto = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelGeral.SuspendLayout()
        Me.panelCentral.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaGeral.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Rodape.SuspendLayout()
        CType(Me.textoIdadeMaxima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textoIdadeMinima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelRodape.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNovoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 30)
        '
        'AddNovoToolStripMenuItem
        '
        Me.AddNovoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComAssistenteToolStripMenuItem, Me.SemOAssistenteToolStripMenuItem})
        Me.AddNovoToolStripMenuItem.Name = "AddNovoToolStripMenuItem"
        Me.AddNovoToolStripMenuItem.Size = New System.Drawing.Size(153, 26)
        Me.AddNovoToolStripMenuItem.Text = "Adicionar"
        '
        'ComAssistenteToolStripMenuItem
        '
        Me.ComAssistenteToolStripMenuItem.Name = "ComAssistenteToolStripMenuItem"
        Me.ComAssistenteToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.ComAssistenteToolStripMenuItem.Text = "com o Assistente"
        '
        'SemOAssistenteToolStripMenuItem
        '
        Me.SemOAssistenteToolStripMenuItem.Name = "SemOAssistenteToolStripMenuItem"
        Me.SemOAssistenteToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.SemOAssistenteToolStripMenuItem.Text = "sem o Assistente"
        '
        'panelGeral
        '
        Me.panelGeral.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.panelGeral.Controls.Add(Me.panelCentral)
        Me.panelGeral.Controls.Add(Me.panelRodape)
        Me.panelGeral.Controls.Add(Me.Panel2)
        Me.panelGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGeral.Location = New System.Drawing.Point(0, 0)
        Me.panelGeral.Name = "panelGeral"
        Me.panelGeral.Size = New System.Drawing.Size(959, 504)
        Me.panelGeral.TabIndex = 97
        '
        'panelCentral
        '
        Me.panelCentral.BackColor = System.Drawing.Color.White
        Me.panelCentral.Controls.Add(Me.TabControl1)
        Me.panelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCentral.Location = New System.Drawing.Point(0, 27)
        Me.panelCentral.Name = "panelCentral"
        Me.panelCentral.Size = New System.Drawing.Size(959, 430)
        Me.panelCentral.TabIndex = 100
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaGeral)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.ItemSize = New System.Drawing.Size(119, 26)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(959, 430)
        Me.TabControl1.TabIndex = 128
        '
        'paginaGeral
        '
        Me.paginaGeral.Controls.Add(Me.Panel1)
        Me.paginaGeral.ImageIndex = 0
        Me.paginaGeral.Location = New System.Drawing.Point(4, 30)
        Me.paginaGeral.Name = "paginaGeral"
        Me.paginaGeral.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaGeral.Size = New System.Drawing.Size(951, 396)
        Me.paginaGeral.TabIndex = 0
        Me.paginaGeral.Text = "DEFINIÇÕES GERAIS"
        Me.paginaGeral.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.selectorHoraExtraAuto)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.comboTipoDeCalculo)
        Me.Panel1.Controls.Add(Me.selectorMultiProcessamentoSalarial)
        Me.Panel1.Controls.Add(Me.botaoVerFolha)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.comboFolha)
        Me.Panel1.Controls.Add(Me.Rodape)
        Me.Panel1.Controls.Add(Me.validacaoHoraSaida)
        Me.Panel1.Controls.Add(Me.validacaoHoraEntrada)
        Me.Panel1.Controls.Add(Me.textoHoraSaida1)
        Me.Panel1.Controls.Add(Me.textoHoraEntrada1)
        Me.Panel1.Controls.Add(Me.selectorColectarINSS)
        Me.Panel1.Controls.Add(Me.selectorUsarescalao)
        Me.Panel1.Controls.Add(Me.selectorTributarSubssidioDaFuncao)
        Me.Panel1.Controls.Add(Me.selectorAssinantePodeRubricar)
        Me.Panel1.Controls.Add(Me.selectorControlarHorasNasPresencas)
        Me.Panel1.Controls.Add(Me.textoIdadeMaxima)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.textoIdadeMinima)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.textoINSS)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.textoInss2)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(945, 390)
        Me.Panel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 26)
        Me.Label3.TabIndex = 186
        Me.Label3.Text = "Tipo de Cálculo salarial:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboTipoDeCalculo
        '
        Me.comboTipoDeCalculo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoDeCalculo.FormattingEnabled = True
        Me.comboTipoDeCalculo.Items.AddRange(New Object() {"Salário Fixo", "Horas Trabalhadas"})
        Me.comboTipoDeCalculo.Location = New System.Drawing.Point(223, 249)
        Me.comboTipoDeCalculo.Name = "comboTipoDeCalculo"
        Me.comboTipoDeCalculo.Size = New System.Drawing.Size(576, 26)
        Me.comboTipoDeCalculo.TabIndex = 185
        '
        'selectorMultiProcessamentoSalarial
        '
        Me.selectorMultiProcessamentoSalarial.AutoSize = True
        Me.selectorMultiProcessamentoSalarial.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMultiProcessamentoSalarial.Location = New System.Drawing.Point(438, 207)
        Me.selectorMultiProcessamentoSalarial.Name = "selectorMultiProcessamentoSalarial"
        Me.selectorMultiProcessamentoSalarial.Size = New System.Drawing.Size(361, 24)
        Me.selectorMultiProcessamentoSalarial.TabIndex = 184
        Me.selectorMultiProcessamentoSalarial.Text = "Permitir múltiplos processamentos num só Mês"
        Me.selectorMultiProcessamentoSalarial.UseVisualStyleBackColor = True
        '
        'botaoVerFolha
        '
        Me.botaoVerFolha.Location = New System.Drawing.Point(339, 207)
        Me.botaoVerFolha.Name = "botaoVerFolha"
        Me.botaoVerFolha.Size = New System.Drawing.Size(111, 26)
        Me.botaoVerFolha.TabIndex = 183
        Me.botaoVerFolha.TabStop = True
        Me.botaoVerFolha.Text = "Pre-Visualizar"
        Me.botaoVerFolha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 207)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 26)
        Me.Label2.TabIndex = 182
        Me.Label2.Text = "Modelo da folha de Salário:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboFolha
        '
        Me.comboFolha.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboFolha.FormattingEnabled = True
        Me.comboFolha.Items.AddRange(New Object() {"Folha1", "Folha2", "Folha3", "Folha4", "Folha5"})
        Me.comboFolha.Location = New System.Drawing.Point(224, 207)
        Me.comboFolha.Name = "comboFolha"
        Me.comboFolha.Size = New System.Drawing.Size(109, 26)
        Me.comboFolha.TabIndex = 181
        '
        'Rodape
        '
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeHoraEntrada, Me.ToolStripStatusLabel3, Me.rodapeMinutoEntrada, Me.ToolStripStatusLabel5, Me.rodapeHoraSaida, Me.ToolStripStatusLabel7, Me.rodapeMinutoSaida})
        Me.Rodape.Location = New System.Drawing.Point(0, 368)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(945, 22)
        Me.Rodape.TabIndex = 168
        Me.Rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel1.Text = "H. Entrada: "
        '
        'rodapeHoraEntrada
        '
        Me.rodapeHoraEntrada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeHoraEntrada.ForeColor = System.Drawing.Color.Green
        Me.rodapeHoraEntrada.Name = "rodapeHoraEntrada"
        Me.rodapeHoraEntrada.Size = New System.Drawing.Size(36, 17)
        Me.rodapeHoraEntrada.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel3.Text = " : "
        '
        'rodapeMinutoEntrada
        '
        Me.rodapeMinutoEntrada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMinutoEntrada.ForeColor = System.Drawing.Color.Green
        Me.rodapeMinutoEntrada.Name = "rodapeMinutoEntrada"
        Me.rodapeMinutoEntrada.Size = New System.Drawing.Size(36, 17)
        Me.rodapeMinutoEntrada.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel5.Text = "H. Saída: "
        '
        'rodapeHoraSaida
        '
        Me.rodapeHoraSaida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeHoraSaida.ForeColor = System.Drawing.Color.Red
        Me.rodapeHoraSaida.Name = "rodapeHoraSaida"
        Me.rodapeHoraSaida.Size = New System.Drawing.Size(36, 17)
        Me.rodapeHoraSaida.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel7.Text = " : "
        '
        'rodapeMinutoSaida
        '
        Me.rodapeMinutoSaida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMinutoSaida.ForeColor = System.Drawing.Color.Red
        Me.rodapeMinutoSaida.Name = "rodapeMinutoSaida"
        Me.rodapeMinutoSaida.Size = New System.Drawing.Size(36, 17)
        Me.rodapeMinutoSaida.Text = "Vazio"
        '
        'validacaoHoraSaida
        '
        Me.validacaoHoraSaida.BackColor = System.Drawing.Color.Transparent
        Me.validacaoHoraSaida.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validacaoHoraSaida.ForeColor = System.Drawing.Color.Red
        Me.validacaoHoraSaida.Location = New System.Drawing.Point(296, 166)
        Me.validacaoHoraSaida.Name = "validacaoHoraSaida"
        Me.validacaoHoraSaida.Size = New System.Drawing.Size(89, 27)
        Me.validacaoHoraSaida.TabIndex = 166
        Me.validacaoHoraSaida.Text = "Hora inválida!"
        Me.validacaoHoraSaida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'validacaoHoraEntrada
        '
        Me.validacaoHoraEntrada.BackColor = System.Drawing.Color.Transparent
        Me.validacaoHoraEntrada.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validacaoHoraEntrada.ForeColor = System.Drawing.Color.Red
        Me.validacaoHoraEntrada.Location = New System.Drawing.Point(296, 132)
        Me.validacaoHoraEntrada.Name = "validacaoHoraEntrada"
        Me.validacaoHoraEntrada.Size = New System.Drawing.Size(89, 27)
        Me.validacaoHoraEntrada.TabIndex = 164
        Me.validacaoHoraEntrada.Text = "Hora inválida!"
        Me.validacaoHoraEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoHoraSaida1
        '
        Me.textoHoraSaida1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraSaida1.Location = New System.Drawing.Point(224, 164)
        Me.textoHoraSaida1.Mask = "00H00"
        Me.textoHoraSaida1.Name = "textoHoraSaida1"
        Me.textoHoraSaida1.Size = New System.Drawing.Size(66, 27)
        Me.textoHoraSaida1.TabIndex = 159
        Me.textoHoraSaida1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoHoraEntrada1
        '
        Me.textoHoraEntrada1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraEntrada1.Location = New System.Drawing.Point(224, 132)
        Me.textoHoraEntrada1.Mask = "00H00"
        Me.textoHoraEntrada1.Name = "textoHoraEntrada1"
        Me.textoHoraEntrada1.Size = New System.Drawing.Size(66, 27)
        Me.textoHoraEntrada1.TabIndex = 158
        Me.textoHoraEntrada1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'selectorColectarINSS
        '
        Me.selectorColectarINSS.AutoSize = True
        Me.selectorColectarINSS.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorColectarINSS.Location = New System.Drawing.Point(438, 82)
        Me.selectorColectarINSS.Name = "selectorColectarINSS"
        Me.selectorColectarINSS.Size = New System.Drawing.Size(174, 24)
        Me.selectorColectarINSS.TabIndex = 156
        Me.selectorColectarINSS.Text = "O INSS é colectável"
        Me.selectorColectarINSS.UseVisualStyleBackColor = True
        '
        'selectorUsarescalao
        '
        Me.selectorUsarescalao.AutoSize = True
        Me.selectorUsarescalao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorUsarescalao.Location = New System.Drawing.Point(438, 46)
        Me.selectorUsarescalao.Name = "selectorUsarescalao"
        Me.selectorUsarescalao.Size = New System.Drawing.Size(203, 24)
        Me.selectorUsarescalao.TabIndex = 155
        Me.selectorUsarescalao.Text = "Habilitar uso de escalão"
        Me.selectorUsarescalao.UseVisualStyleBackColor = True
        '
        'selectorTributarSubssidioDaFuncao
        '
        Me.selectorTributarSubssidioDaFuncao.AutoSize = True
        Me.selectorTributarSubssidioDaFuncao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorTributarSubssidioDaFuncao.Location = New System.Drawing.Point(438, 8)
        Me.selectorTributarSubssidioDaFuncao.Name = "selectorTributarSubssidioDaFuncao"
        Me.selectorTributarSubssidioDaFuncao.Size = New System.Drawing.Size(303, 24)
        Me.selectorTributarSubssidioDaFuncao.TabIndex = 154
        Me.selectorTributarSubssidioDaFuncao.Text = "Tributar o subsídio do cargo de chefia"
        Me.selectorTributarSubssidioDaFuncao.UseVisualStyleBackColor = True
        '
        'selectorAssinantePodeRubricar
        '
        Me.selectorAssinantePodeRubricar.AutoSize = True
        Me.selectorAssinantePodeRubricar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorAssinantePodeRubricar.Location = New System.Drawing.Point(438, 165)
        Me.selectorAssinantePodeRubricar.Name = "selectorAssinantePodeRubricar"
        Me.selectorAssinantePodeRubricar.Size = New System.Drawing.Size(318, 24)
        Me.selectorAssinantePodeRubricar.TabIndex = 153
        Me.selectorAssinantePodeRubricar.Text = "Qualque assinante pode rubricar o livro"
        Me.selectorAssinantePodeRubricar.UseVisualStyleBackColor = True
        '
        'selectorControlarHorasNasPresencas
        '
        Me.selectorControlarHorasNasPresencas.AutoSize = True
        Me.selectorControlarHorasNasPresencas.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorControlarHorasNasPresencas.Location = New System.Drawing.Point(438, 123)
        Me.selectorControlarHorasNasPresencas.Name = "selectorControlarHorasNasPresencas"
        Me.selectorControlarHorasNasPresencas.Size = New System.Drawing.Size(141, 24)
        Me.selectorControlarHorasNasPresencas.TabIndex = 152
        Me.selectorControlarHorasNasPresencas.Text = "Controlar horas"
        Me.selectorControlarHorasNasPresencas.UseVisualStyleBackColor = True
        '
        'textoIdadeMaxima
        '
        Me.textoIdadeMaxima.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoIdadeMaxima.Location = New System.Drawing.Point(224, 101)
        Me.textoIdadeMaxima.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.textoIdadeMaxima.Minimum = New Decimal(New Integer() {18, 0, 0, 0})
        Me.textoIdadeMaxima.Name = "textoIdadeMaxima"
        Me.textoIdadeMaxima.Size = New System.Drawing.Size(67, 27)
        Me.textoIdadeMaxima.TabIndex = 150
        Me.textoIdadeMaxima.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoIdadeMaxima.Value = New Decimal(New Integer() {68, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 101)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(211, 25)
        Me.Label15.TabIndex = 149
        Me.Label15.Text = "Idade máxima permitida:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoIdadeMinima
        '
        Me.textoIdadeMinima.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoIdadeMinima.Location = New System.Drawing.Point(224, 68)
        Me.textoIdadeMinima.Maximum = New Decimal(New Integer() {22, 0, 0, 0})
        Me.textoIdadeMinima.Minimum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.textoIdadeMinima.Name = "textoIdadeMinima"
        Me.textoIdadeMinima.Size = New System.Drawing.Size(67, 27)
        Me.textoIdadeMinima.TabIndex = 148
        Me.textoIdadeMinima.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoIdadeMinima.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(211, 27)
        Me.Label14.TabIndex = 147
        Me.Label14.Text = "Idade mínima permitida:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(211, 27)
        Me.Label11.TabIndex = 142
        Me.Label11.Text = "Hora de Saída padrã:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(211, 27)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Hora de Entrada padrã:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(211, 24)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Taxa do INSS (Funcionário):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoINSS
        '
        Me.textoINSS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoINSS.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoINSS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoINSS.HintForeColor = System.Drawing.Color.Empty
        Me.textoINSS.HintText = ""
        Me.textoINSS.isPassword = False
        Me.textoINSS.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoINSS.LineIdleColor = System.Drawing.Color.Gray
        Me.textoINSS.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoINSS.LineThickness = 1
        Me.textoINSS.Location = New System.Drawing.Point(223, 6)
        Me.textoINSS.Margin = New System.Windows.Forms.Padding(4)
        Me.textoINSS.Name = "textoINSS"
        Me.textoINSS.Size = New System.Drawing.Size(67, 24)
        Me.textoINSS.TabIndex = 104
        Me.textoINSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(303, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 25)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "%"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(211, 24)
        Me.Label9.TabIndex = 108
        Me.Label9.Text = "Taxa do INSS (Empresa):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoInss2
        '
        Me.textoInss2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoInss2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoInss2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoInss2.HintForeColor = System.Drawing.Color.Empty
        Me.textoInss2.HintText = ""
        Me.textoInss2.isPassword = False
        Me.textoInss2.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoInss2.LineIdleColor = System.Drawing.Color.Gray
        Me.textoInss2.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoInss2.LineThickness = 1
        Me.textoInss2.Location = New System.Drawing.Point(223, 38)
        Me.textoInss2.Margin = New System.Windows.Forms.Padding(4)
        Me.textoInss2.Name = "textoInss2"
        Me.textoInss2.Size = New System.Drawing.Size(67, 24)
        Me.textoInss2.TabIndex = 109
        Me.textoInss2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(303, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 25)
        Me.Label8.TabIndex = 110
        Me.Label8.Text = "%"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ConfiguracoesC24.png")
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.White
        Me.panelRodape.Controls.Add(Me.Panel3)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 457)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(959, 47)
        Me.panelRodape.TabIndex = 99
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.botaoGravar1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(198, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(761, 47)
        Me.Panel3.TabIndex = 43
        '
        'botaoGravar1
        '
        Me.botaoGravar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoGravar1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoGravar1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGravar1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGravar1.Image = CType(resources.GetObject("botaoGravar1.Image"), System.Drawing.Image)
        Me.botaoGravar1.Location = New System.Drawing.Point(8, 6)
        Me.botaoGravar1.Name = "botaoGravar1"
        Me.botaoGravar1.Size = New System.Drawing.Size(158, 34)
        Me.botaoGravar1.TabIndex = 42
        Me.botaoGravar1.Text = "Salvar alterações"
        Me.botaoGravar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoGravar1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravar1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(959, 27)
        Me.Panel2.TabIndex = 98
        Me.Panel2.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(959, 27)
        Me.Label7.TabIndex = 143
        Me.Label7.Text = "CONFIGURAÇÕES DE R. HUMANOS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'selectorHoraExtraAuto
        '
        Me.selectorHoraExtraAuto.AutoSize = True
        Me.selectorHoraExtraAuto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorHoraExtraAuto.Location = New System.Drawing.Point(224, 281)
        Me.selectorHoraExtraAuto.Name = "selectorHoraExtraAuto"
        Me.selectorHoraExtraAuto.Size = New System.Drawing.Size(293, 24)
        Me.selectorHoraExtraAuto.TabIndex = 187
        Me.selectorHoraExtraAuto.Text = "Extrair Horas extra automáticamente"
        Me.selectorHoraExtraAuto.UseVisualStyleBackColor = True
        '
        'Fz01ConfiguracoesRH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelGeral)
        Me.Name = "Fz01ConfiguracoesRH"
        Me.Size = New System.Drawing.Size(959, 504)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelGeral.ResumeLayout(False)
        Me.panelCentral.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaGeral.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        CType(Me.textoIdadeMaxima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textoIdadeMinima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelRodape.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelGeral As System.Windows.Forms.Panel
    Friend WithEvents panelCentral As System.Windows.Forms.Panel
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComAssistenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SemOAssistenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaGeral As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoINSS As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoInss2 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoIdadeMaxima As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents textoIdadeMinima As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents selectorAssinantePodeRubricar As System.Windows.Forms.CheckBox
    Friend WithEvents selectorControlarHorasNasPresencas As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents selectorColectarINSS As System.Windows.Forms.CheckBox
    Friend WithEvents selectorUsarescalao As System.Windows.Forms.CheckBox
    Friend WithEvents selectorTributarSubssidioDaFuncao As System.Windows.Forms.CheckBox
    Friend WithEvents textoHoraSaida1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents textoHoraEntrada1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents validacaoHoraEntrada As System.Windows.Forms.Label
    Friend WithEvents validacaoHoraSaida As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHoraEntrada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMinutoEntrada As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHoraSaida As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMinutoSaida As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoGravar1 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comboFolha As System.Windows.Forms.ComboBox
    Friend WithEvents botaoVerFolha As System.Windows.Forms.LinkLabel
    Friend WithEvents selectorMultiProcessamentoSalarial As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comboTipoDeCalculo As System.Windows.Forms.ComboBox
    Friend WithEvents selectorHoraExtraAuto As System.Windows.Forms.CheckBox

End Class
