<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVerificadorCaixaOntemProg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVerificadorCaixaOntemProg))
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelCentro = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.legendaObsPS = New System.Windows.Forms.Label()
        Me.LegendaObsVenda = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.legendaPsNaoLancadas = New System.Windows.Forms.Label()
        Me.legendaVendasNaoLancadas = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaPsLancadas = New System.Windows.Forms.Label()
        Me.legendaVendasLancadas = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.botaoLancarPS = New System.Windows.Forms.Button()
        Me.botaoLancarVenda = New System.Windows.Forms.Button()
        Me.legendaObservacao = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaPsTatal = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.legendaVendasTotal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.legendaFechoDeCaixa = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.botaoSair = New System.Windows.Forms.Button()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.panelTopoTopo = New System.Windows.Forms.Panel()
        Me.legendaData = New System.Windows.Forms.Label()
        Me.panelTopoBaixo = New System.Windows.Forms.Panel()
        Me.legendaTituloFormulario = New System.Windows.Forms.Label()
        Me.panelGeral.SuspendLayout()
        Me.panelCentro.SuspendLayout()
        Me.panelRodape.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.panelTopo.SuspendLayout()
        Me.panelTopoTopo.SuspendLayout()
        Me.panelTopoBaixo.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelGeral
        '
        Me.panelGeral.Controls.Add(Me.panelCentro)
        Me.panelGeral.Controls.Add(Me.panelRodape)
        Me.panelGeral.Controls.Add(Me.panelTopo)
        Me.panelGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGeral.Location = New System.Drawing.Point(0, 0)
        Me.panelGeral.Name = "panelGeral"
        Me.panelGeral.Size = New System.Drawing.Size(957, 448)
        Me.panelGeral.TabIndex = 0
        '
        'panelCentro
        '
        Me.panelCentro.Controls.Add(Me.Label6)
        Me.panelCentro.Controls.Add(Me.legendaObsPS)
        Me.panelCentro.Controls.Add(Me.LegendaObsVenda)
        Me.panelCentro.Controls.Add(Me.Label9)
        Me.panelCentro.Controls.Add(Me.legendaPsNaoLancadas)
        Me.panelCentro.Controls.Add(Me.legendaVendasNaoLancadas)
        Me.panelCentro.Controls.Add(Me.Label3)
        Me.panelCentro.Controls.Add(Me.legendaPsLancadas)
        Me.panelCentro.Controls.Add(Me.legendaVendasLancadas)
        Me.panelCentro.Controls.Add(Me.Label1)
        Me.panelCentro.Controls.Add(Me.botaoLancarPS)
        Me.panelCentro.Controls.Add(Me.botaoLancarVenda)
        Me.panelCentro.Controls.Add(Me.legendaObservacao)
        Me.panelCentro.Controls.Add(Me.Label4)
        Me.panelCentro.Controls.Add(Me.legendaPsTatal)
        Me.panelCentro.Controls.Add(Me.Label7)
        Me.panelCentro.Controls.Add(Me.legendaVendasTotal)
        Me.panelCentro.Controls.Add(Me.Label5)
        Me.panelCentro.Controls.Add(Me.legendaFechoDeCaixa)
        Me.panelCentro.Controls.Add(Me.Label2)
        Me.panelCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCentro.Location = New System.Drawing.Point(0, 73)
        Me.panelCentro.Name = "panelCentro"
        Me.panelCentro.Size = New System.Drawing.Size(957, 293)
        Me.panelCentro.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(355, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(335, 26)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Observação"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaObsPS
        '
        Me.legendaObsPS.BackColor = System.Drawing.Color.Silver
        Me.legendaObsPS.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaObsPS.Location = New System.Drawing.Point(355, 158)
        Me.legendaObsPS.Name = "legendaObsPS"
        Me.legendaObsPS.Size = New System.Drawing.Size(335, 26)
        Me.legendaObsPS.TabIndex = 55
        Me.legendaObsPS.Text = "Vazio"
        Me.legendaObsPS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LegendaObsVenda
        '
        Me.LegendaObsVenda.BackColor = System.Drawing.Color.Silver
        Me.LegendaObsVenda.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LegendaObsVenda.Location = New System.Drawing.Point(355, 122)
        Me.LegendaObsVenda.Name = "LegendaObsVenda"
        Me.LegendaObsVenda.Size = New System.Drawing.Size(335, 26)
        Me.LegendaObsVenda.TabIndex = 54
        Me.LegendaObsVenda.Text = "Vazio"
        Me.LegendaObsVenda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(258, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 26)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "N/ Lanç."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPsNaoLancadas
        '
        Me.legendaPsNaoLancadas.BackColor = System.Drawing.Color.Silver
        Me.legendaPsNaoLancadas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPsNaoLancadas.Location = New System.Drawing.Point(258, 158)
        Me.legendaPsNaoLancadas.Name = "legendaPsNaoLancadas"
        Me.legendaPsNaoLancadas.Size = New System.Drawing.Size(69, 26)
        Me.legendaPsNaoLancadas.TabIndex = 52
        Me.legendaPsNaoLancadas.Text = "Vazio"
        Me.legendaPsNaoLancadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaVendasNaoLancadas
        '
        Me.legendaVendasNaoLancadas.BackColor = System.Drawing.Color.Silver
        Me.legendaVendasNaoLancadas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaVendasNaoLancadas.Location = New System.Drawing.Point(258, 122)
        Me.legendaVendasNaoLancadas.Name = "legendaVendasNaoLancadas"
        Me.legendaVendasNaoLancadas.Size = New System.Drawing.Size(69, 26)
        Me.legendaVendasNaoLancadas.TabIndex = 51
        Me.legendaVendasNaoLancadas.Text = "Vazio"
        Me.legendaVendasNaoLancadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(174, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 26)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Lanç."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPsLancadas
        '
        Me.legendaPsLancadas.BackColor = System.Drawing.Color.Silver
        Me.legendaPsLancadas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPsLancadas.Location = New System.Drawing.Point(174, 158)
        Me.legendaPsLancadas.Name = "legendaPsLancadas"
        Me.legendaPsLancadas.Size = New System.Drawing.Size(80, 26)
        Me.legendaPsLancadas.TabIndex = 49
        Me.legendaPsLancadas.Text = "Vazio"
        Me.legendaPsLancadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaVendasLancadas
        '
        Me.legendaVendasLancadas.BackColor = System.Drawing.Color.Silver
        Me.legendaVendasLancadas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaVendasLancadas.Location = New System.Drawing.Point(174, 122)
        Me.legendaVendasLancadas.Name = "legendaVendasLancadas"
        Me.legendaVendasLancadas.Size = New System.Drawing.Size(80, 26)
        Me.legendaVendasLancadas.TabIndex = 48
        Me.legendaVendasLancadas.Text = "Vazio"
        Me.legendaVendasLancadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(106, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 26)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Total"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoLancarPS
        '
        Me.botaoLancarPS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoLancarPS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoLancarPS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoLancarPS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoLancarPS.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoLancarPS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoLancarPS.Image = CType(resources.GetObject("botaoLancarPS.Image"), System.Drawing.Image)
        Me.botaoLancarPS.Location = New System.Drawing.Point(816, 158)
        Me.botaoLancarPS.Name = "botaoLancarPS"
        Me.botaoLancarPS.Size = New System.Drawing.Size(129, 26)
        Me.botaoLancarPS.TabIndex = 46
        Me.botaoLancarPS.Text = "Lançar"
        Me.botaoLancarPS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoLancarPS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoLancarPS.UseVisualStyleBackColor = True
        '
        'botaoLancarVenda
        '
        Me.botaoLancarVenda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoLancarVenda.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoLancarVenda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoLancarVenda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoLancarVenda.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoLancarVenda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoLancarVenda.Image = CType(resources.GetObject("botaoLancarVenda.Image"), System.Drawing.Image)
        Me.botaoLancarVenda.Location = New System.Drawing.Point(816, 122)
        Me.botaoLancarVenda.Name = "botaoLancarVenda"
        Me.botaoLancarVenda.Size = New System.Drawing.Size(129, 26)
        Me.botaoLancarVenda.TabIndex = 45
        Me.botaoLancarVenda.Text = "Lançar"
        Me.botaoLancarVenda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoLancarVenda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoLancarVenda.UseVisualStyleBackColor = True
        '
        'legendaObservacao
        '
        Me.legendaObservacao.BackColor = System.Drawing.Color.Silver
        Me.legendaObservacao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaObservacao.Location = New System.Drawing.Point(407, 235)
        Me.legendaObservacao.Name = "legendaObservacao"
        Me.legendaObservacao.Size = New System.Drawing.Size(302, 41)
        Me.legendaObservacao.TabIndex = 8
        Me.legendaObservacao.Text = "Vazio"
        Me.legendaObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(148, 235)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(253, 41)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Observação"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPsTatal
        '
        Me.legendaPsTatal.BackColor = System.Drawing.Color.Silver
        Me.legendaPsTatal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPsTatal.Location = New System.Drawing.Point(106, 158)
        Me.legendaPsTatal.Name = "legendaPsTatal"
        Me.legendaPsTatal.Size = New System.Drawing.Size(63, 26)
        Me.legendaPsTatal.TabIndex = 6
        Me.legendaPsTatal.Text = "Vazio"
        Me.legendaPsTatal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 26)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "P. Serviços:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaVendasTotal
        '
        Me.legendaVendasTotal.BackColor = System.Drawing.Color.Silver
        Me.legendaVendasTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaVendasTotal.Location = New System.Drawing.Point(106, 122)
        Me.legendaVendasTotal.Name = "legendaVendasTotal"
        Me.legendaVendasTotal.Size = New System.Drawing.Size(63, 26)
        Me.legendaVendasTotal.TabIndex = 4
        Me.legendaVendasTotal.Text = "Vazio"
        Me.legendaVendasTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 26)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Vendas:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaFechoDeCaixa
        '
        Me.legendaFechoDeCaixa.BackColor = System.Drawing.Color.Silver
        Me.legendaFechoDeCaixa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaFechoDeCaixa.Location = New System.Drawing.Point(287, 13)
        Me.legendaFechoDeCaixa.Name = "legendaFechoDeCaixa"
        Me.legendaFechoDeCaixa.Size = New System.Drawing.Size(152, 26)
        Me.legendaFechoDeCaixa.TabIndex = 2
        Me.legendaFechoDeCaixa.Text = "Vazio"
        Me.legendaFechoDeCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 26)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Fecho do caixa:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelRodape
        '
        Me.panelRodape.Controls.Add(Me.StatusStrip1)
        Me.panelRodape.Controls.Add(Me.botaoSair)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 366)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(957, 82)
        Me.panelRodape.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel2, Me.rodapeDataCaixa})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 60)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(957, 22)
        Me.StatusStrip1.TabIndex = 48
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel1.Text = "Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel2.Text = "   Data: "
        '
        'rodapeDataCaixa
        '
        Me.rodapeDataCaixa.Name = "rodapeDataCaixa"
        Me.rodapeDataCaixa.Size = New System.Drawing.Size(35, 17)
        Me.rodapeDataCaixa.Text = "Vazio"
        '
        'botaoSair
        '
        Me.botaoSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSair.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSair.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.Location = New System.Drawing.Point(246, 6)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(161, 36)
        Me.botaoSair.TabIndex = 47
        Me.botaoSair.Text = "Sair"
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSair.UseVisualStyleBackColor = True
        '
        'panelTopo
        '
        Me.panelTopo.Controls.Add(Me.panelTopoTopo)
        Me.panelTopo.Controls.Add(Me.panelTopoBaixo)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(957, 73)
        Me.panelTopo.TabIndex = 1
        '
        'panelTopoTopo
        '
        Me.panelTopoTopo.Controls.Add(Me.legendaData)
        Me.panelTopoTopo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelTopoTopo.Location = New System.Drawing.Point(0, 30)
        Me.panelTopoTopo.Name = "panelTopoTopo"
        Me.panelTopoTopo.Size = New System.Drawing.Size(957, 43)
        Me.panelTopoTopo.TabIndex = 3
        '
        'legendaData
        '
        Me.legendaData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaData.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaData.Location = New System.Drawing.Point(0, 0)
        Me.legendaData.Name = "legendaData"
        Me.legendaData.Size = New System.Drawing.Size(957, 43)
        Me.legendaData.TabIndex = 1
        Me.legendaData.Text = "Label2"
        Me.legendaData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelTopoBaixo
        '
        Me.panelTopoBaixo.Controls.Add(Me.legendaTituloFormulario)
        Me.panelTopoBaixo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopoBaixo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopoBaixo.Name = "panelTopoBaixo"
        Me.panelTopoBaixo.Size = New System.Drawing.Size(957, 30)
        Me.panelTopoBaixo.TabIndex = 2
        '
        'legendaTituloFormulario
        '
        Me.legendaTituloFormulario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaTituloFormulario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTituloFormulario.Location = New System.Drawing.Point(0, 0)
        Me.legendaTituloFormulario.Name = "legendaTituloFormulario"
        Me.legendaTituloFormulario.Size = New System.Drawing.Size(957, 30)
        Me.legendaTituloFormulario.TabIndex = 1
        Me.legendaTituloFormulario.Text = "VERIFICAÇÃO DA CAIXA ANTERIOR"
        Me.legendaTituloFormulario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmVerificacaoDeCaixaAnterior
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(957, 448)
        Me.Controls.Add(Me.panelGeral)
        Me.Name = "frmVerificacaoDeCaixaAnterior"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SIGENTA/Verificação de caixas"
        Me.panelGeral.ResumeLayout(False)
        Me.panelCentro.ResumeLayout(False)
        Me.panelRodape.ResumeLayout(False)
        Me.panelRodape.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.panelTopo.ResumeLayout(False)
        Me.panelTopoTopo.ResumeLayout(False)
        Me.panelTopoBaixo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelGeral As System.Windows.Forms.Panel
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents panelCentro As System.Windows.Forms.Panel
    Friend WithEvents panelTopoTopo As System.Windows.Forms.Panel
    Friend WithEvents legendaData As System.Windows.Forms.Label
    Friend WithEvents panelTopoBaixo As System.Windows.Forms.Panel
    Friend WithEvents legendaTituloFormulario As System.Windows.Forms.Label
    Friend WithEvents legendaFechoDeCaixa As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaPsTatal As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents legendaVendasTotal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents legendaObservacao As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents botaoLancarPS As System.Windows.Forms.Button
    Friend WithEvents botaoLancarVenda As System.Windows.Forms.Button
    Friend WithEvents botaoSair As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents legendaPsNaoLancadas As System.Windows.Forms.Label
    Friend WithEvents legendaVendasNaoLancadas As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaPsLancadas As System.Windows.Forms.Label
    Friend WithEvents legendaVendasLancadas As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents legendaObsPS As System.Windows.Forms.Label
    Friend WithEvents LegendaObsVenda As System.Windows.Forms.Label
End Class
