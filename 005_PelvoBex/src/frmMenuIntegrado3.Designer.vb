<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuIntegrado3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuIntegrado3))
        Me.minhasImagens = New System.Windows.Forms.ImageList(Me.components)
        Me.ContentorGeral = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.botaoServicoLandaria = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuGraficos = New Bunifu.Framework.UI.BunifuTileButton()
        Me.BunifuTileButton6 = New Bunifu.Framework.UI.BunifuTileButton()
        Me.BunifuTileButton2 = New Bunifu.Framework.UI.BunifuTileButton()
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
        Me.BunifuTileButton4 = New Bunifu.Framework.UI.BunifuTileButton()
        Me.BunifuTileButton3 = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuPatrimonio = New Bunifu.Framework.UI.BunifuTileButton()
        Me.BunifuTileButton1 = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuContabGeral = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuContabAnalitica = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuAplicacao = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuTesouraria = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuVendas = New Bunifu.Framework.UI.BunifuTileButton()
        Me.menuRecursosHumanos = New Bunifu.Framework.UI.BunifuTileButton()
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
        Me.ContentorGeral.Size = New System.Drawing.Size(921, 486)
        Me.ContentorGeral.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.botaoServicoLandaria)
        Me.Panel4.Controls.Add(Me.menuGraficos)
        Me.Panel4.Controls.Add(Me.BunifuTileButton6)
        Me.Panel4.Controls.Add(Me.BunifuTileButton2)
        Me.Panel4.Controls.Add(Me.BunifuTileButton9)
        Me.Panel4.Controls.Add(Me.botaoServicoPadrao)
        Me.Panel4.Controls.Add(Me.rodapeAccess)
        Me.Panel4.Controls.Add(Me.BunifuTileButton4)
        Me.Panel4.Controls.Add(Me.BunifuTileButton3)
        Me.Panel4.Controls.Add(Me.menuPatrimonio)
        Me.Panel4.Controls.Add(Me.BunifuTileButton1)
        Me.Panel4.Controls.Add(Me.menuContabGeral)
        Me.Panel4.Controls.Add(Me.menuContabAnalitica)
        Me.Panel4.Controls.Add(Me.menuAplicacao)
        Me.Panel4.Controls.Add(Me.menuTesouraria)
        Me.Panel4.Controls.Add(Me.menuVendas)
        Me.Panel4.Controls.Add(Me.menuRecursosHumanos)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 32)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(921, 423)
        Me.Panel4.TabIndex = 2
        '
        'botaoServicoLandaria
        '
        Me.botaoServicoLandaria.BackColor = System.Drawing.Color.SeaGreen
        Me.botaoServicoLandaria.color = System.Drawing.Color.SeaGreen
        Me.botaoServicoLandaria.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.botaoServicoLandaria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoServicoLandaria.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoServicoLandaria.ForeColor = System.Drawing.Color.White
        Me.botaoServicoLandaria.Image = CType(resources.GetObject("botaoServicoLandaria.Image"), System.Drawing.Image)
        Me.botaoServicoLandaria.ImagePosition = 15
        Me.botaoServicoLandaria.ImageZoom = 40
        Me.botaoServicoLandaria.LabelPosition = 31
        Me.botaoServicoLandaria.LabelText = "LAVANDARIA"
        Me.botaoServicoLandaria.Location = New System.Drawing.Point(372, 149)
        Me.botaoServicoLandaria.Margin = New System.Windows.Forms.Padding(6)
        Me.botaoServicoLandaria.Name = "botaoServicoLandaria"
        Me.botaoServicoLandaria.Size = New System.Drawing.Size(161, 122)
        Me.botaoServicoLandaria.TabIndex = 31
        '
        'menuGraficos
        '
        Me.menuGraficos.BackColor = System.Drawing.Color.SeaGreen
        Me.menuGraficos.color = System.Drawing.Color.SeaGreen
        Me.menuGraficos.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.menuGraficos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menuGraficos.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuGraficos.ForeColor = System.Drawing.Color.White
        Me.menuGraficos.Image = CType(resources.GetObject("menuGraficos.Image"), System.Drawing.Image)
        Me.menuGraficos.ImagePosition = 15
        Me.menuGraficos.ImageZoom = 40
        Me.menuGraficos.LabelPosition = 31
        Me.menuGraficos.LabelText = "GRÁFICOS"
        Me.menuGraficos.Location = New System.Drawing.Point(372, 283)
        Me.menuGraficos.Margin = New System.Windows.Forms.Padding(6)
        Me.menuGraficos.Name = "menuGraficos"
        Me.menuGraficos.Size = New System.Drawing.Size(161, 122)
        Me.menuGraficos.TabIndex = 30
        '
        'BunifuTileButton6
        '
        Me.BunifuTileButton6.BackColor = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton6.color = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton6.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.BunifuTileButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuTileButton6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuTileButton6.ForeColor = System.Drawing.Color.White
        Me.BunifuTileButton6.Image = CType(resources.GetObject("BunifuTileButton6.Image"), System.Drawing.Image)
        Me.BunifuTileButton6.ImagePosition = 15
        Me.BunifuTileButton6.ImageZoom = 40
        Me.BunifuTileButton6.LabelPosition = 31
        Me.BunifuTileButton6.LabelText = "MEU HOTEL"
        Me.BunifuTileButton6.Location = New System.Drawing.Point(196, 149)
        Me.BunifuTileButton6.Margin = New System.Windows.Forms.Padding(6)
        Me.BunifuTileButton6.Name = "BunifuTileButton6"
        Me.BunifuTileButton6.Size = New System.Drawing.Size(161, 122)
        Me.BunifuTileButton6.TabIndex = 29
        '
        'BunifuTileButton2
        '
        Me.BunifuTileButton2.BackColor = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton2.color = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton2.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.BunifuTileButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuTileButton2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuTileButton2.ForeColor = System.Drawing.Color.White
        Me.BunifuTileButton2.Image = CType(resources.GetObject("BunifuTileButton2.Image"), System.Drawing.Image)
        Me.BunifuTileButton2.ImagePosition = 15
        Me.BunifuTileButton2.ImageZoom = 40
        Me.BunifuTileButton2.LabelPosition = 31
        Me.BunifuTileButton2.LabelText = "AG. VIAGENS"
        Me.BunifuTileButton2.Location = New System.Drawing.Point(23, 149)
        Me.BunifuTileButton2.Margin = New System.Windows.Forms.Padding(6)
        Me.BunifuTileButton2.Name = "BunifuTileButton2"
        Me.BunifuTileButton2.Size = New System.Drawing.Size(161, 122)
        Me.BunifuTileButton2.TabIndex = 27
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
        Me.BunifuTileButton9.Location = New System.Drawing.Point(720, 283)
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
        Me.botaoServicoPadrao.Location = New System.Drawing.Point(196, 15)
        Me.botaoServicoPadrao.Margin = New System.Windows.Forms.Padding(6)
        Me.botaoServicoPadrao.Name = "botaoServicoPadrao"
        Me.botaoServicoPadrao.Size = New System.Drawing.Size(161, 122)
        Me.botaoServicoPadrao.TabIndex = 25
        '
        'rodapeAccess
        '
        Me.rodapeAccess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.rodapeUsername, Me.ToolStripStatusLabel13, Me.rodapeUsername2, Me.ToolStripStatusLabel15, Me.rodapeNomeFuncionario, Me.ToolStripStatusLabel16, Me.rodapeCodigoFuncionario})
        Me.rodapeAccess.Location = New System.Drawing.Point(0, 417)
        Me.rodapeAccess.Name = "rodapeAccess"
        Me.rodapeAccess.Size = New System.Drawing.Size(925, 22)
        Me.rodapeAccess.TabIndex = 19
        Me.rodapeAccess.Text = "StatusStrip2"
        Me.rodapeAccess.Visible = False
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
        'BunifuTileButton4
        '
        Me.BunifuTileButton4.BackColor = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton4.color = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton4.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.BunifuTileButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuTileButton4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuTileButton4.ForeColor = System.Drawing.Color.White
        Me.BunifuTileButton4.Image = CType(resources.GetObject("BunifuTileButton4.Image"), System.Drawing.Image)
        Me.BunifuTileButton4.ImagePosition = 15
        Me.BunifuTileButton4.ImageZoom = 40
        Me.BunifuTileButton4.LabelPosition = 31
        Me.BunifuTileButton4.LabelText = "LIV. DE PONTOS"
        Me.BunifuTileButton4.Location = New System.Drawing.Point(965, 15)
        Me.BunifuTileButton4.Margin = New System.Windows.Forms.Padding(6)
        Me.BunifuTileButton4.Name = "BunifuTileButton4"
        Me.BunifuTileButton4.Size = New System.Drawing.Size(161, 122)
        Me.BunifuTileButton4.TabIndex = 13
        '
        'BunifuTileButton3
        '
        Me.BunifuTileButton3.BackColor = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton3.color = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton3.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.BunifuTileButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuTileButton3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuTileButton3.ForeColor = System.Drawing.Color.White
        Me.BunifuTileButton3.Image = CType(resources.GetObject("BunifuTileButton3.Image"), System.Drawing.Image)
        Me.BunifuTileButton3.ImagePosition = 15
        Me.BunifuTileButton3.ImageZoom = 40
        Me.BunifuTileButton3.LabelPosition = 31
        Me.BunifuTileButton3.LabelText = "G. PROJECTOS (CC)"
        Me.BunifuTileButton3.Location = New System.Drawing.Point(720, 149)
        Me.BunifuTileButton3.Margin = New System.Windows.Forms.Padding(6)
        Me.BunifuTileButton3.Name = "BunifuTileButton3"
        Me.BunifuTileButton3.Size = New System.Drawing.Size(161, 122)
        Me.BunifuTileButton3.TabIndex = 12
        '
        'menuPatrimonio
        '
        Me.menuPatrimonio.BackColor = System.Drawing.Color.SeaGreen
        Me.menuPatrimonio.color = System.Drawing.Color.SeaGreen
        Me.menuPatrimonio.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.menuPatrimonio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menuPatrimonio.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuPatrimonio.ForeColor = System.Drawing.Color.White
        Me.menuPatrimonio.Image = CType(resources.GetObject("menuPatrimonio.Image"), System.Drawing.Image)
        Me.menuPatrimonio.ImagePosition = 15
        Me.menuPatrimonio.ImageZoom = 40
        Me.menuPatrimonio.LabelPosition = 31
        Me.menuPatrimonio.LabelText = "G. PATRIMONIAL"
        Me.menuPatrimonio.Location = New System.Drawing.Point(372, 15)
        Me.menuPatrimonio.Margin = New System.Windows.Forms.Padding(6)
        Me.menuPatrimonio.Name = "menuPatrimonio"
        Me.menuPatrimonio.Size = New System.Drawing.Size(161, 122)
        Me.menuPatrimonio.TabIndex = 10
        '
        'BunifuTileButton1
        '
        Me.BunifuTileButton1.BackColor = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton1.color = System.Drawing.Color.SeaGreen
        Me.BunifuTileButton1.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.BunifuTileButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuTileButton1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuTileButton1.ForeColor = System.Drawing.Color.White
        Me.BunifuTileButton1.Image = CType(resources.GetObject("BunifuTileButton1.Image"), System.Drawing.Image)
        Me.BunifuTileButton1.ImagePosition = 15
        Me.BunifuTileButton1.ImageZoom = 40
        Me.BunifuTileButton1.LabelPosition = 31
        Me.BunifuTileButton1.LabelText = "ADMINISTRAÇÃO"
        Me.BunifuTileButton1.Location = New System.Drawing.Point(196, 283)
        Me.BunifuTileButton1.Margin = New System.Windows.Forms.Padding(6)
        Me.BunifuTileButton1.Name = "BunifuTileButton1"
        Me.BunifuTileButton1.Size = New System.Drawing.Size(161, 122)
        Me.BunifuTileButton1.TabIndex = 9
        '
        'menuContabGeral
        '
        Me.menuContabGeral.BackColor = System.Drawing.Color.SeaGreen
        Me.menuContabGeral.color = System.Drawing.Color.SeaGreen
        Me.menuContabGeral.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.menuContabGeral.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menuContabGeral.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuContabGeral.ForeColor = System.Drawing.Color.White
        Me.menuContabGeral.Image = CType(resources.GetObject("menuContabGeral.Image"), System.Drawing.Image)
        Me.menuContabGeral.ImagePosition = 15
        Me.menuContabGeral.ImageZoom = 40
        Me.menuContabGeral.LabelPosition = 31
        Me.menuContabGeral.LabelText = "CTBL. GERAL"
        Me.menuContabGeral.Location = New System.Drawing.Point(547, 15)
        Me.menuContabGeral.Margin = New System.Windows.Forms.Padding(6)
        Me.menuContabGeral.Name = "menuContabGeral"
        Me.menuContabGeral.Size = New System.Drawing.Size(161, 122)
        Me.menuContabGeral.TabIndex = 8
        '
        'menuContabAnalitica
        '
        Me.menuContabAnalitica.BackColor = System.Drawing.Color.SeaGreen
        Me.menuContabAnalitica.color = System.Drawing.Color.SeaGreen
        Me.menuContabAnalitica.colorActive = System.Drawing.Color.MediumSeaGreen
        Me.menuContabAnalitica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menuContabAnalitica.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuContabAnalitica.ForeColor = System.Drawing.Color.White
        Me.menuContabAnalitica.Image = CType(resources.GetObject("menuContabAnalitica.Image"), System.Drawing.Image)
        Me.menuContabAnalitica.ImagePosition = 15
        Me.menuContabAnalitica.ImageZoom = 40
        Me.menuContabAnalitica.LabelPosition = 31
        Me.menuContabAnalitica.LabelText = "CTBL. ANALÍT."
        Me.menuContabAnalitica.Location = New System.Drawing.Point(720, 15)
        Me.menuContabAnalitica.Margin = New System.Windows.Forms.Padding(6)
        Me.menuContabAnalitica.Name = "menuContabAnalitica"
        Me.menuContabAnalitica.Size = New System.Drawing.Size(161, 122)
        Me.menuContabAnalitica.TabIndex = 7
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
        Me.menuAplicacao.Location = New System.Drawing.Point(547, 283)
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
        Me.menuTesouraria.Location = New System.Drawing.Point(547, 149)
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
        Me.menuVendas.Location = New System.Drawing.Point(23, 15)
        Me.menuVendas.Margin = New System.Windows.Forms.Padding(6)
        Me.menuVendas.Name = "menuVendas"
        Me.menuVendas.Size = New System.Drawing.Size(161, 122)
        Me.menuVendas.TabIndex = 3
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
        Me.menuRecursosHumanos.Location = New System.Drawing.Point(23, 283)
        Me.menuRecursosHumanos.Margin = New System.Windows.Forms.Padding(6)
        Me.menuRecursosHumanos.Name = "menuRecursosHumanos"
        Me.menuRecursosHumanos.Size = New System.Drawing.Size(161, 122)
        Me.menuRecursosHumanos.TabIndex = 2
        '
        'contentorRodape
        '
        Me.contentorRodape.Controls.Add(Me.Rodape)
        Me.contentorRodape.Controls.Add(Me.Label1)
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 455)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(921, 31)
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
        Me.Label1.Size = New System.Drawing.Size(921, 31)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ANGOGESTÃO: a sua solução tecnológica para gestão da sua empresa."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorTopo
        '
        Me.contentorTopo.Controls.Add(Me.legendaTitulo)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(921, 32)
        Me.contentorTopo.TabIndex = 0
        '
        'legendaTitulo
        '
        Me.legendaTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaTitulo.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTitulo.Location = New System.Drawing.Point(0, 0)
        Me.legendaTitulo.Name = "legendaTitulo"
        Me.legendaTitulo.Size = New System.Drawing.Size(921, 32)
        Me.legendaTitulo.TabIndex = 0
        Me.legendaTitulo.Text = "Seleccione um módulo"
        Me.legendaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMenuIntegrado3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.ContentorGeral)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMenuIntegrado3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Selecção do módulo"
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
    Friend WithEvents menuRecursosHumanos As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents menuAplicacao As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents menuTesouraria As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents menuVendas As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents menuContabAnalitica As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeDataOntem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaixaOntem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstadoCaixaOntem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents menuContabGeral As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents BunifuTileButton1 As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textodataDeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoCaixadeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoEstadoDaCaixadeHoje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents menuPatrimonio As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents BunifuTileButton4 As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents BunifuTileButton3 As Bunifu.Framework.UI.BunifuTileButton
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
    Friend WithEvents BunifuTileButton2 As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents BunifuTileButton6 As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents menuGraficos As Bunifu.Framework.UI.BunifuTileButton
    Friend WithEvents botaoServicoLandaria As Bunifu.Framework.UI.BunifuTileButton
End Class
