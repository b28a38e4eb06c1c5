<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzConfigTesouraria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzConfigTesouraria))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SemOAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelCentral = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.selectorNotificarAposLancamento = New System.Windows.Forms.CheckBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.selectorDetalhar = New System.Windows.Forms.CheckBox()
        Me.SelectorNotificar = New System.Windows.Forms.CheckBox()
        Me.selectorLancarNaTesouraria = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.selectorTodoPagamentoSeraLancadaNatesouraria = New Bunifu.Framework.UI.BunifuiOSSwitch()
        Me.botaoRelatorio = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.selectorTodaVendaSeraLancadaNatesouraria = New Bunifu.Framework.UI.BunifuiOSSwitch()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.selectorTesourariarBanco = New Bunifu.Framework.UI.BunifuiOSSwitch()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.botaoSalvar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.BunifuSeparator1 = New Bunifu.Framework.UI.BunifuSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.selectorRigorOrcamento = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelGeral.SuspendLayout()
        Me.panelCentral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panelRodape.SuspendLayout()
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
        Me.panelGeral.Size = New System.Drawing.Size(901, 334)
        Me.panelGeral.TabIndex = 97
        '
        'panelCentral
        '
        Me.panelCentral.BackColor = System.Drawing.Color.White
        Me.panelCentral.Controls.Add(Me.GroupBox1)
        Me.panelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCentral.Location = New System.Drawing.Point(0, 33)
        Me.panelCentral.Name = "panelCentral"
        Me.panelCentral.Size = New System.Drawing.Size(901, 244)
        Me.panelCentral.TabIndex = 100
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.selectorRigorOrcamento)
        Me.GroupBox1.Controls.Add(Me.LinkLabel3)
        Me.GroupBox1.Controls.Add(Me.selectorNotificarAposLancamento)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.selectorDetalhar)
        Me.GroupBox1.Controls.Add(Me.SelectorNotificar)
        Me.GroupBox1.Controls.Add(Me.selectorLancarNaTesouraria)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.selectorTodoPagamentoSeraLancadaNatesouraria)
        Me.GroupBox1.Controls.Add(Me.botaoRelatorio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.selectorTodaVendaSeraLancadaNatesouraria)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.selectorTesourariarBanco)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(901, 244)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Variáveis fiscais"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(830, 187)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(19, 13)
        Me.LinkLabel3.TabIndex = 174
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "??"
        '
        'selectorNotificarAposLancamento
        '
        Me.selectorNotificarAposLancamento.AutoSize = True
        Me.selectorNotificarAposLancamento.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorNotificarAposLancamento.Location = New System.Drawing.Point(485, 180)
        Me.selectorNotificarAposLancamento.Name = "selectorNotificarAposLancamento"
        Me.selectorNotificarAposLancamento.Size = New System.Drawing.Size(296, 25)
        Me.selectorNotificarAposLancamento.TabIndex = 173
        Me.selectorNotificarAposLancamento.Text = "Notificar após lançamento, ao sair"
        Me.selectorNotificarAposLancamento.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(830, 149)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(19, 13)
        Me.LinkLabel2.TabIndex = 172
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "??"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(830, 111)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(19, 13)
        Me.LinkLabel1.TabIndex = 171
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "??"
        '
        'selectorDetalhar
        '
        Me.selectorDetalhar.AutoSize = True
        Me.selectorDetalhar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorDetalhar.Location = New System.Drawing.Point(485, 142)
        Me.selectorDetalhar.Name = "selectorDetalhar"
        Me.selectorDetalhar.Size = New System.Drawing.Size(287, 25)
        Me.selectorDetalhar.TabIndex = 170
        Me.selectorDetalhar.Text = "Mostrar detalhes antes de lançar"
        Me.selectorDetalhar.UseVisualStyleBackColor = True
        '
        'SelectorNotificar
        '
        Me.SelectorNotificar.AutoSize = True
        Me.SelectorNotificar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectorNotificar.Location = New System.Drawing.Point(485, 104)
        Me.SelectorNotificar.Name = "SelectorNotificar"
        Me.SelectorNotificar.Size = New System.Drawing.Size(322, 25)
        Me.SelectorNotificar.TabIndex = 169
        Me.SelectorNotificar.Text = "Notificar para lançamento agrupado"
        Me.SelectorNotificar.UseVisualStyleBackColor = True
        '
        'selectorLancarNaTesouraria
        '
        Me.selectorLancarNaTesouraria.AutoSize = True
        Me.selectorLancarNaTesouraria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorLancarNaTesouraria.Location = New System.Drawing.Point(485, 19)
        Me.selectorLancarNaTesouraria.Name = "selectorLancarNaTesouraria"
        Me.selectorLancarNaTesouraria.Size = New System.Drawing.Size(254, 25)
        Me.selectorLancarNaTesouraria.TabIndex = 168
        Me.selectorLancarNaTesouraria.Text = "Lançar toda PS na tesouraria"
        Me.selectorLancarNaTesouraria.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(75, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(387, 25)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Todo pagamento será lançada na tesouraria"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'selectorTodoPagamentoSeraLancadaNatesouraria
        '
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.BackColor = System.Drawing.Color.Transparent
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.BackgroundImage = CType(resources.GetObject("selectorTodoPagamentoSeraLancadaNatesouraria.BackgroundImage"), System.Drawing.Image)
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.Location = New System.Drawing.Point(25, 104)
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.Name = "selectorTodoPagamentoSeraLancadaNatesouraria"
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.OffColor = System.Drawing.Color.Gray
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.OnColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.Size = New System.Drawing.Size(35, 20)
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.TabIndex = 122
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.Value = True
        '
        'botaoRelatorio
        '
        Me.botaoRelatorio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRelatorio.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRelatorio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRelatorio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRelatorio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRelatorio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRelatorio.Image = CType(resources.GetObject("botaoRelatorio.Image"), System.Drawing.Image)
        Me.botaoRelatorio.Location = New System.Drawing.Point(25, 146)
        Me.botaoRelatorio.Name = "botaoRelatorio"
        Me.botaoRelatorio.Size = New System.Drawing.Size(173, 39)
        Me.botaoRelatorio.TabIndex = 121
        Me.botaoRelatorio.Text = "Gerir Operações"
        Me.botaoRelatorio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRelatorio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRelatorio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(75, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(387, 25)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Toda venda será lançada na tesouraria"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'selectorTodaVendaSeraLancadaNatesouraria
        '
        Me.selectorTodaVendaSeraLancadaNatesouraria.BackColor = System.Drawing.Color.Transparent
        Me.selectorTodaVendaSeraLancadaNatesouraria.BackgroundImage = CType(resources.GetObject("selectorTodaVendaSeraLancadaNatesouraria.BackgroundImage"), System.Drawing.Image)
        Me.selectorTodaVendaSeraLancadaNatesouraria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.selectorTodaVendaSeraLancadaNatesouraria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.selectorTodaVendaSeraLancadaNatesouraria.Location = New System.Drawing.Point(25, 64)
        Me.selectorTodaVendaSeraLancadaNatesouraria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.selectorTodaVendaSeraLancadaNatesouraria.Name = "selectorTodaVendaSeraLancadaNatesouraria"
        Me.selectorTodaVendaSeraLancadaNatesouraria.OffColor = System.Drawing.Color.Gray
        Me.selectorTodaVendaSeraLancadaNatesouraria.OnColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.selectorTodaVendaSeraLancadaNatesouraria.Size = New System.Drawing.Size(35, 20)
        Me.selectorTodaVendaSeraLancadaNatesouraria.TabIndex = 119
        Me.selectorTodaVendaSeraLancadaNatesouraria.Value = True
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(75, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(360, 25)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "A conta Banco será controlada pela tesouraria"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'selectorTesourariarBanco
        '
        Me.selectorTesourariarBanco.BackColor = System.Drawing.Color.Transparent
        Me.selectorTesourariarBanco.BackgroundImage = CType(resources.GetObject("selectorTesourariarBanco.BackgroundImage"), System.Drawing.Image)
        Me.selectorTesourariarBanco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.selectorTesourariarBanco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.selectorTesourariarBanco.Location = New System.Drawing.Point(25, 21)
        Me.selectorTesourariarBanco.Name = "selectorTesourariarBanco"
        Me.selectorTesourariarBanco.OffColor = System.Drawing.Color.Gray
        Me.selectorTesourariarBanco.OnColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.selectorTesourariarBanco.Size = New System.Drawing.Size(35, 20)
        Me.selectorTesourariarBanco.TabIndex = 117
        Me.selectorTesourariarBanco.Value = True
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.White
        Me.panelRodape.Controls.Add(Me.botaoSalvar)
        Me.panelRodape.Controls.Add(Me.BunifuSeparator1)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 277)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(901, 57)
        Me.panelRodape.TabIndex = 99
        '
        'botaoSalvar
        '
        Me.botaoSalvar.ActiveBorderThickness = 1
        Me.botaoSalvar.ActiveCornerRadius = 20
        Me.botaoSalvar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSalvar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.BackColor = System.Drawing.Color.White
        Me.botaoSalvar.BackgroundImage = CType(resources.GetObject("botaoSalvar.BackgroundImage"), System.Drawing.Image)
        Me.botaoSalvar.ButtonText = "Gravas as alterações"
        Me.botaoSalvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSalvar.Dock = System.Windows.Forms.DockStyle.Right
        Me.botaoSalvar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSalvar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.IdleBorderThickness = 1
        Me.botaoSalvar.IdleCornerRadius = 20
        Me.botaoSalvar.IdleFillColor = System.Drawing.Color.White
        Me.botaoSalvar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSalvar.Location = New System.Drawing.Point(676, 10)
        Me.botaoSalvar.Margin = New System.Windows.Forms.Padding(5)
        Me.botaoSalvar.Name = "botaoSalvar"
        Me.botaoSalvar.Size = New System.Drawing.Size(225, 47)
        Me.botaoSalvar.TabIndex = 3
        Me.botaoSalvar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BunifuSeparator1
        '
        Me.BunifuSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.BunifuSeparator1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BunifuSeparator1.LineColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.BunifuSeparator1.LineThickness = 1
        Me.BunifuSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.BunifuSeparator1.Name = "BunifuSeparator1"
        Me.BunifuSeparator1.Size = New System.Drawing.Size(901, 10)
        Me.BunifuSeparator1.TabIndex = 2
        Me.BunifuSeparator1.Transparency = 255
        Me.BunifuSeparator1.Vertical = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(901, 33)
        Me.Panel2.TabIndex = 98
        Me.Panel2.Visible = False
        '
        'selectorRigorOrcamento
        '
        Me.selectorRigorOrcamento.AutoSize = True
        Me.selectorRigorOrcamento.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorRigorOrcamento.Location = New System.Drawing.Point(485, 59)
        Me.selectorRigorOrcamento.Name = "selectorRigorOrcamento"
        Me.selectorRigorOrcamento.Size = New System.Drawing.Size(243, 25)
        Me.selectorRigorOrcamento.TabIndex = 175
        Me.selectorRigorOrcamento.Text = "Aplicar rigor no Orçamento"
        Me.selectorRigorOrcamento.UseVisualStyleBackColor = True
        '
        'FzConfigTesouraria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelGeral)
        Me.Name = "FzConfigTesouraria"
        Me.Size = New System.Drawing.Size(901, 334)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelGeral.ResumeLayout(False)
        Me.panelCentral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.panelRodape.ResumeLayout(False)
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
    Friend WithEvents BunifuSeparator1 As Bunifu.Framework.UI.BunifuSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoSalvar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents selectorTodaVendaSeraLancadaNatesouraria As Bunifu.Framework.UI.BunifuiOSSwitch
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents selectorTesourariarBanco As Bunifu.Framework.UI.BunifuiOSSwitch
    Friend WithEvents botaoRelatorio As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents selectorTodoPagamentoSeraLancadaNatesouraria As Bunifu.Framework.UI.BunifuiOSSwitch
    Friend WithEvents selectorLancarNaTesouraria As System.Windows.Forms.CheckBox
    Friend WithEvents selectorDetalhar As System.Windows.Forms.CheckBox
    Friend WithEvents SelectorNotificar As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents selectorNotificarAposLancamento As System.Windows.Forms.CheckBox
    Friend WithEvents selectorRigorOrcamento As System.Windows.Forms.CheckBox
End Class
