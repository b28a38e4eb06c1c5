<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuPacoteABC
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenuPacoteABC))
        Me.minhasImagens = New System.Windows.Forms.ImageList(Me.components)
        Me.ContentorGeral = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.menuRecursosHumanos = New Bunifu.Framework.UI.BunifuTileButton()
        Me.BunifuTileButton9 = New Bunifu.Framework.UI.BunifuTileButton()
        Me.botaoServicoPadrao = New Bunifu.Framework.UI.BunifuTileButton()
        Me.rodapeAccess = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.menuAplicacao = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuTesouraria = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuVendas = New Bunifu.Framework.UI.BunifuTileButton()
        Me.contentorRodape = New System.Windows.Forms.Panel()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataOntem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaixaOntem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstadoCaixaOntem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textodataDeHoje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCaixadeHoje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoEstadoDaCaixadeHoje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataDoUltimoDocSaft = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.legendaTitulo = New System.Windows.Forms.Label()
        Me.ContentorGeral.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.rodapeAccess.SuspendLayout()
        Me.contentorRodape.SuspendLayout()
        Me.Rodape.SuspendLayout()
        Me.contentorTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'minhasImagens
        '
        Me.minhasImagens.ImageStream = CType(resources.GetObject("minhasImagens.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.minhasImagens.TransparentColor = System.Drawing.Color.Transparent
        Me.minhasImagens.Images.SetKeyName(0, "Geral1.png")
        Me.minhasImagens.Images.SetKeyName(1, "Geral2.png")
        Me.minhasImagens.Images.SetKeyName(2, "Geral3.png")
        Me.minhasImagens.Images.SetKeyName(3, "Geral4.png")
        Me.minhasImagens.Images.SetKeyName(4, "ItemSeleccionado.png")
        Me.minhasImagens.Images.SetKeyName(5, "FacturasVenda.png")
        Me.minhasImagens.Images.SetKeyName(6, "Funcionarios.png")
        Me.minhasImagens.Images.SetKeyName(7, "Utilizadores.png")
        Me.minhasImagens.Images.SetKeyName(8, "Vendas.png")
        Me.minhasImagens.Images.SetKeyName(9, "Tesouraria.png")
        '
        'ContentorGeral
        '
        Me.ContentorGeral.BackColor = System.Drawing.Color.White
        Me.ContentorGeral.Controls.Add(Me.Panel4)
        Me.ContentorGeral.Controls.Add(Me.contentorRodape)
        Me.ContentorGeral.Controls.Add(Me.contentorTopo)
        Me.ContentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.ContentorGeral.Name = "ContentorGeral"
        Me.ContentorGeral.Size = New System.Drawing.Size(567, 377)
        Me.ContentorGeral.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.menuRecursosHumanos)
        Me.Panel4.Controls.Add(Me.BunifuTileButton9)
        Me.Panel4.Controls.Add(Me.botaoServicoPadrao)
        Me.Panel4.Controls.Add(Me.rodapeAccess)
        Me.Panel4.Controls.Add(Me.menuAplicacao)
        Me.Panel4.Controls.Add(Me.menuTesouraria)
        Me.Panel4.Controls.Add(Me.menuVendas)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 47)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(567, 299)
        Me.Panel4.TabIndex = 2
        '
        'menuRecursosHumanos
        '
        Me.menuRecursosHumanos.BackColor = System.Drawing.Color.SeaGreen
        Me.menuRecursosHumanos.color = System.Drawing.Color.SeaGreen
        Me.menuRecursosHumanos.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.menuRecursosHumanos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menuRecursosHumanos.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuRecursosHumanos.ForeColor = System.Drawing.Color.White
        Me.menuRecursosHumanos.Image = CType(resources.GetObject("menuRecursosHumanos.Image"), System.Drawing.Image)
        Me.menuRecursosHumanos.ImagePosition = 15
        Me.menuRecursosHumanos.ImageZoom = 40
        Me.menuRecursosHumanos.LabelPosition = 31
        Me.menuRecursosHumanos.LabelText = "REC. HUMANOS"
        Me.menuRecursosHumanos.Location = New System.Drawing.Point(375, 10)
        Me.menuRecursosHumanos.Margin = New System.Windows.Forms.Padding(6)
        Me.menuRecursosHumanos.Name = "menuRecursosHumanos"
        Me.menuRecursosHumanos.Size = New System.Drawing.Size(161, 122)
        Me.menuRecursosHumanos.TabIndex = 27
        '
        'BunifuTileButton9
        '
        Me.BunifuTileButton9.BackColor = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton9.color = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton9.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.BunifuTileButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuTileButton9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuTileButton9.ForeColor = System.Drawing.Color.White
        Me.BunifuTileButton9.Image = CType(resources.GetObject("BunifuTileButton9.Image"), System.Drawing.Image)
        Me.BunifuTileButton9.ImagePosition = 15
        Me.BunifuTileButton9.ImageZoom = 40
        Me.BunifuTileButton9.LabelPosition = 31
        Me.BunifuTileButton9.LabelText = "Definições"
        Me.BunifuTileButton9.Location = New System.Drawing.Point(202, 144)
        Me.BunifuTileButton9.Margin = New System.Windows.Forms.Padding(6)
        Me.BunifuTileButton9.Name = "BunifuTileButton9"
        Me.BunifuTileButton9.Size = New System.Drawing.Size(161, 122)
        Me.BunifuTileButton9.TabIndex = 26
        '
        'botaoServicoPadrao
        '
        Me.botaoServicoPadrao.BackColor = System.Drawing.Color.SeaGreen
        Me.botaoServicoPadrao.color = System.Drawing.Color.SeaGreen
        Me.botaoServicoPadrao.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.botaoServicoPadrao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoServicoPadrao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoServicoPadrao.ForeColor = System.Drawing.Color.White
        Me.botaoServicoPadrao.Image = CType(resources.GetObject("botaoServicoPadrao.Image"), System.Drawing.Image)
        Me.botaoServicoPadrao.ImagePosition = 15
        Me.botaoServicoPadrao.ImageZoom = 40
        Me.botaoServicoPadrao.LabelPosition = 31
        Me.botaoServicoPadrao.LabelText = "SERVIÇOS"
        Me.botaoServicoPadrao.Location = New System.Drawing.Point(202, 10)
        Me.botaoServicoPadrao.Margin = New System.Windows.Forms.Padding(6)
        Me.botaoServicoPadrao.Name = "botaoServicoPadrao"
        Me.botaoServicoPadrao.Size = New System.Drawing.Size(161, 122)
        Me.botaoServicoPadrao.TabIndex = 25
        '
        'rodapeAccess
        '
        Me.rodapeAccess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.rodapeUsername, Me.ToolStripStatusLabel13, Me.rodapeUsername2, Me.ToolStripStatusLabel15, Me.rodapeNomeFuncionario, Me.ToolStripStatusLabel16, Me.rodapeCodigoFuncionario})
        Me.rodapeAccess.Location = New System.Drawing.Point(0, 277)
        Me.rodapeAccess.Name = "rodapeAccess"
        Me.rodapeAccess.Size = New System.Drawing.Size(567, 22)
        Me.rodapeAccess.TabIndex = 19
        Me.rodapeAccess.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel14.Text = "EuUser:"
        '
        'rodapeUsername
        '
        Me.rodapeUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername.ForeColor = System.Drawing.Color.Red
        Me.rodapeUsername.Name = "rodapeUsername"
        Me.rodapeUsername.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel13.Text = "Real User: "
        '
        'rodapeUsername2
        '
        Me.rodapeUsername2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername2.ForeColor = System.Drawing.Color.Green
        Me.rodapeUsername2.Name = "rodapeUsername2"
        Me.rodapeUsername2.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername2.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel15.Text = "EuNome:"
        '
        'rodapeNomeFuncionario
        '
        Me.rodapeNomeFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeFuncionario.ForeColor = System.Drawing.Color.Green
        Me.rodapeNomeFuncionario.Name = "rodapeNomeFuncionario"
        Me.rodapeNomeFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNomeFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel16.Text = "EuCodigo:"
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncionario.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        '
        'menuAplicacao
        '
        Me.menuAplicacao.BackColor = System.Drawing.Color.SeaGreen
        Me.menuAplicacao.color = System.Drawing.Color.SeaGreen
        Me.menuAplicacao.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.menuAplicacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menuAplicacao.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuAplicacao.ForeColor = System.Drawing.Color.White
        Me.menuAplicacao.Image = CType(resources.GetObject("menuAplicacao.Image"), System.Drawing.Image)
        Me.menuAplicacao.ImagePosition = 15
        Me.menuAplicacao.ImageZoom = 40
        Me.menuAplicacao.LabelPosition = 31
        Me.menuAplicacao.LabelText = "FECHAR APLICAÇÃO"
        Me.menuAplicacao.Location = New System.Drawing.Point(375, 144)
        Me.menuAplicacao.Margin = New System.Windows.Forms.Padding(6)
        Me.menuAplicacao.Name = "menuAplicacao"
        Me.menuAplicacao.Size = New System.Drawing.Size(161, 122)
        Me.menuAplicacao.TabIndex = 6
        '
        'menuTesouraria
        '
        Me.menuTesouraria.BackColor = System.Drawing.Color.SeaGreen
        Me.menuTesouraria.color = System.Drawing.Color.SeaGreen
        Me.menuTesouraria.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.menuTesouraria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menuTesouraria.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuTesouraria.ForeColor = System.Drawing.Color.White
        Me.menuTesouraria.Image = CType(resources.GetObject("menuTesouraria.Image"), System.Drawing.Image)
        Me.menuTesouraria.ImagePosition = 15
        Me.menuTesouraria.ImageZoom = 40
        Me.menuTesouraria.LabelPosition = 31
        Me.menuTesouraria.LabelText = "TESOURARIA"
        Me.menuTesouraria.Location = New System.Drawing.Point(26, 144)
        Me.menuTesouraria.Margin = New System.Windows.Forms.Padding(6)
        Me.menuTesouraria.Name = "menuTesouraria"
        Me.menuTesouraria.Size = New System.Drawing.Size(161, 122)
        Me.menuTesouraria.TabIndex = 4
        '
        'menuVendas
        '
        Me.menuVendas.BackColor = System.Drawing.Color.SeaGreen
        Me.menuVendas.color = System.Drawing.Color.SeaGreen
        Me.menuVendas.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.menuVendas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menuVendas.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuVendas.ForeColor = System.Drawing.Color.White
        Me.menuVendas.Image = CType(resources.GetObject("menuVendas.Image"), System.Drawing.Image)
        Me.menuVendas.ImagePosition = 15
        Me.menuVendas.ImageZoom = 40
        Me.menuVendas.LabelPosition = 31
        Me.menuVendas.LabelText = "VENDAS e STOCK"
        Me.menuVendas.Location = New System.Drawing.Point(26, 10)
        Me.menuVendas.Margin = New System.Windows.Forms.Padding(6)
        Me.menuVendas.Name = "menuVendas"
        Me.menuVendas.Size = New System.Drawing.Size(161, 122)
        Me.menuVendas.TabIndex = 3
        '
        'contentorRodape
        '
        Me.contentorRodape.Controls.Add(Me.Rodape)
        Me.contentorRodape.Controls.Add(Me.Label1)
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 346)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(567, 31)
        Me.contentorRodape.TabIndex = 1
        '
        'Rodape
        '
        Me.Rodape.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel4, Me.rodapeDataOntem, Me.ToolStripStatusLabel2, Me.rodapeCaixaOntem, Me.ToolStripStatusLabel6, Me.rodapeEstadoCaixaOntem, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel5, Me.textodataDeHoje, Me.ToolStripStatusLabel8, Me.textoCaixadeHoje, Me.ToolStripStatusLabel10, Me.textoEstadoDaCaixadeHoje, Me.ToolStripStatusLabel7, Me.rodapeDataDoUltimoDocSaft})
        Me.Rodape.Location = New System.Drawing.Point(0, 9)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(742, 22)
        Me.Rodape.TabIndex = 2
        Me.Rodape.Text = "StatusStrip1"
        Me.Rodape.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel1.Text = "ONTEM>>>"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel4.Text = "Data:"
        '
        'rodapeDataOntem
        '
        Me.rodapeDataOntem.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataOntem.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataOntem.Name = "rodapeDataOntem"
        Me.rodapeDataOntem.Size = New System.Drawing.Size(29, 17)
        Me.rodapeDataOntem.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel2.Text = " Caixa:"
        '
        'rodapeCaixaOntem
        '
        Me.rodapeCaixaOntem.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCaixaOntem.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCaixaOntem.Name = "rodapeCaixaOntem"
        Me.rodapeCaixaOntem.Size = New System.Drawing.Size(29, 17)
        Me.rodapeCaixaOntem.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel6.Text = "Estado: "
        '
        'rodapeEstadoCaixaOntem
        '
        Me.rodapeEstadoCaixaOntem.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstadoCaixaOntem.ForeColor = System.Drawing.Color.Red
        Me.rodapeEstadoCaixaOntem.Name = "rodapeEstadoCaixaOntem"
        Me.rodapeEstadoCaixaOntem.Size = New System.Drawing.Size(29, 17)
        Me.rodapeEstadoCaixaOntem.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel3.Text = "    HOJE>>>"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel5.Text = "Data:"
        '
        'textodataDeHoje
        '
        Me.textodataDeHoje.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textodataDeHoje.ForeColor = System.Drawing.Color.Red
        Me.textodataDeHoje.Name = "textodataDeHoje"
        Me.textodataDeHoje.Size = New System.Drawing.Size(29, 17)
        Me.textodataDeHoje.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel8.Text = " Caixa:"
        '
        'textoCaixadeHoje
        '
        Me.textoCaixadeHoje.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCaixadeHoje.ForeColor = System.Drawing.Color.Blue
        Me.textoCaixadeHoje.Name = "textoCaixadeHoje"
        Me.textoCaixadeHoje.Size = New System.Drawing.Size(29, 17)
        Me.textoCaixadeHoje.Text = "Vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel10.Text = "Estado: "
        '
        'textoEstadoDaCaixadeHoje
        '
        Me.textoEstadoDaCaixadeHoje.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEstadoDaCaixadeHoje.ForeColor = System.Drawing.Color.Red
        Me.textoEstadoDaCaixadeHoje.Name = "textoEstadoDaCaixadeHoje"
        Me.textoEstadoDaCaixadeHoje.Size = New System.Drawing.Size(29, 17)
        Me.textoEstadoDaCaixadeHoje.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel7.Text = "|||||   Last Doc: "
        '
        'rodapeDataDoUltimoDocSaft
        '
        Me.rodapeDataDoUltimoDocSaft.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataDoUltimoDocSaft.Name = "rodapeDataDoUltimoDocSaft"
        Me.rodapeDataDoUltimoDocSaft.Size = New System.Drawing.Size(29, 17)
        Me.rodapeDataDoUltimoDocSaft.Text = "Vazio"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(567, 31)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "JALNEVAN: a sua solução tecnológica para gestão da sua empresa."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorTopo
        '
        Me.contentorTopo.Controls.Add(Me.legendaTitulo)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(567, 47)
        Me.contentorTopo.TabIndex = 0
        '
        'legendaTitulo
        '
        Me.legendaTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaTitulo.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTitulo.Location = New System.Drawing.Point(0, 0)
        Me.legendaTitulo.Name = "legendaTitulo"
        Me.legendaTitulo.Size = New System.Drawing.Size(567, 47)
        Me.legendaTitulo.TabIndex = 0
        Me.legendaTitulo.Text = "Seleccione um módulo"
        Me.legendaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmMenuPacoteABC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 377)
        Me.ControlBox = False
        Me.Controls.Add(Me.ContentorGeral)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMenuPacoteABC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Selecção do módulo"
        Me.ContentorGeral.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.rodapeAccess.ResumeLayout(False)
        Me.rodapeAccess.PerformLayout()
        Me.contentorRodape.ResumeLayout(False)
        Me.contentorRodape.PerformLayout()
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.contentorTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents minhasImagens As System.Windows.Forms.ImageList
    Friend WithEvents ContentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorRodape As System.Windows.Forms.Panel
    Friend WithEvents contentorTopo As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents legendaTitulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents menuAplicacao As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents menuTesouraria As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents menuVendas As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeDataOntem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaixaOntem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoCaixaOntem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textodataDeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoCaixadeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoEstadoDaCaixadeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataDoUltimoDocSaft As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAccess As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoServicoPadrao As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents BunifuTileButton9 As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents menuRecursosHumanos As Bunifu.Framework.UI.BunifuTileButton
End Class
