<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFtPsA4SoMecanica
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFtPsA4SoMecanica))
        Me.ContentorEsquerda = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaorRecarregar = New System.Windows.Forms.Button()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.ContentorEsquerdaTopoBaixo = New System.Windows.Forms.Panel()
        Me.CnotentorTopoGeral = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.menuViatura = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.botaoPecas = New System.Windows.Forms.Button()
        Me.botaoServicos = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.botaoGravarDadosDaViatura = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.textoDescricaoAvaria = New System.Windows.Forms.RichTextBox()
        Me.textoMatricula = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoMotor = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.textoCor = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoModelo = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoMarca = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.menuVer = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.textoTituloZ3 = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoTituloZ2 = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoTituloZ1 = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.textoEspacamento = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.selectorMostrarValorEmDolar = New System.Windows.Forms.CheckBox()
        Me.selectorMostrarValorPorExtenso = New System.Windows.Forms.CheckBox()
        Me.ContentorTopoTopo = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.menuCambiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoMudaNomeCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoMudaTipoCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.DadodDaViaturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentorEsquerdaRodape = New System.Windows.Forms.Panel()
        Me.legendaEstado = New System.Windows.Forms.Label()
        Me.contentorRelatorio = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipoTesteOuReal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeOrientacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeApelidoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.contentorRodape = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoImprimir = New System.Windows.Forms.Button()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTipo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMostrarVelorDolar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodpaValorPorExtenso = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEspacamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContentorEsquerda.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContentorEsquerdaTopoBaixo.SuspendLayout()
        Me.CnotentorTopoGeral.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.menuViatura.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.menuVer.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.textoEspacamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentorTopoTopo.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContentorEsquerdaRodape.SuspendLayout()
        Me.contentorRelatorio.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.contentorRodape.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentorEsquerda
        '
        Me.ContentorEsquerda.BackColor = System.Drawing.Color.White
        Me.ContentorEsquerda.Controls.Add(Me.Panel2)
        Me.ContentorEsquerda.Controls.Add(Me.ContentorEsquerdaTopoBaixo)
        Me.ContentorEsquerda.Controls.Add(Me.ContentorEsquerdaRodape)
        Me.ContentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.ContentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.ContentorEsquerda.Name = "ContentorEsquerda"
        Me.ContentorEsquerda.Size = New System.Drawing.Size(347, 707)
        Me.ContentorEsquerda.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.contentorRodape)
        Me.Panel2.Controls.Add(Me.botaorRecarregar)
        Me.Panel2.Controls.Add(Me.LinkLabel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 470)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(347, 211)
        Me.Panel2.TabIndex = 57
        '
        'botaorRecarregar
        '
        Me.botaorRecarregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaorRecarregar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaorRecarregar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaorRecarregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaorRecarregar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaorRecarregar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaorRecarregar.Image = CType(resources.GetObject("botaorRecarregar.Image"), System.Drawing.Image)
        Me.botaorRecarregar.Location = New System.Drawing.Point(15, 48)
        Me.botaorRecarregar.Name = "botaorRecarregar"
        Me.botaorRecarregar.Size = New System.Drawing.Size(326, 39)
        Me.botaorRecarregar.TabIndex = 40
        Me.botaorRecarregar.Text = "Actualizar"
        Me.botaorRecarregar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.botaorRecarregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaorRecarregar.UseVisualStyleBackColor = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(12, 9)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(183, 20)
        Me.LinkLabel3.TabIndex = 46
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "CONFIRMAR SERVÍÇO"
        '
        'ContentorEsquerdaTopoBaixo
        '
        Me.ContentorEsquerdaTopoBaixo.Controls.Add(Me.CnotentorTopoGeral)
        Me.ContentorEsquerdaTopoBaixo.Controls.Add(Me.ContentorTopoTopo)
        Me.ContentorEsquerdaTopoBaixo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorEsquerdaTopoBaixo.Location = New System.Drawing.Point(0, 0)
        Me.ContentorEsquerdaTopoBaixo.Name = "ContentorEsquerdaTopoBaixo"
        Me.ContentorEsquerdaTopoBaixo.Size = New System.Drawing.Size(347, 470)
        Me.ContentorEsquerdaTopoBaixo.TabIndex = 56
        '
        'CnotentorTopoGeral
        '
        Me.CnotentorTopoGeral.Controls.Add(Me.TabControl1)
        Me.CnotentorTopoGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CnotentorTopoGeral.Location = New System.Drawing.Point(0, 35)
        Me.CnotentorTopoGeral.Name = "CnotentorTopoGeral"
        Me.CnotentorTopoGeral.Size = New System.Drawing.Size(347, 435)
        Me.CnotentorTopoGeral.TabIndex = 54
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.menuViatura)
        Me.TabControl1.Controls.Add(Me.menuVer)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(347, 435)
        Me.TabControl1.TabIndex = 1
        '
        'menuViatura
        '
        Me.menuViatura.Controls.Add(Me.GroupBox1)
        Me.menuViatura.Controls.Add(Me.GroupBox5)
        Me.menuViatura.Location = New System.Drawing.Point(4, 26)
        Me.menuViatura.Name = "menuViatura"
        Me.menuViatura.Size = New System.Drawing.Size(339, 405)
        Me.menuViatura.TabIndex = 2
        Me.menuViatura.Text = "BASE"
        Me.menuViatura.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.botaoPecas)
        Me.GroupBox1.Controls.Add(Me.botaoServicos)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 93)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Operações realizadas"
        '
        'botaoPecas
        '
        Me.botaoPecas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoPecas.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoPecas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoPecas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoPecas.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoPecas.ForeColor = System.Drawing.Color.Black
        Me.botaoPecas.Image = CType(resources.GetObject("botaoPecas.Image"), System.Drawing.Image)
        Me.botaoPecas.Location = New System.Drawing.Point(22, 18)
        Me.botaoPecas.Name = "botaoPecas"
        Me.botaoPecas.Size = New System.Drawing.Size(276, 31)
        Me.botaoPecas.TabIndex = 57
        Me.botaoPecas.Text = "Peças usadas"
        Me.botaoPecas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.botaoPecas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoPecas.UseVisualStyleBackColor = True
        '
        'botaoServicos
        '
        Me.botaoServicos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoServicos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoServicos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoServicos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoServicos.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoServicos.ForeColor = System.Drawing.Color.Black
        Me.botaoServicos.Image = CType(resources.GetObject("botaoServicos.Image"), System.Drawing.Image)
        Me.botaoServicos.Location = New System.Drawing.Point(22, 55)
        Me.botaoServicos.Name = "botaoServicos"
        Me.botaoServicos.Size = New System.Drawing.Size(276, 31)
        Me.botaoServicos.TabIndex = 58
        Me.botaoServicos.Text = "Servíços realizados"
        Me.botaoServicos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.botaoServicos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoServicos.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.botaoGravarDadosDaViatura)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.textoMatricula)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.textoMotor)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.textoCor)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.textoModelo)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.textoMarca)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(3, 110)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(320, 292)
        Me.GroupBox5.TabIndex = 57
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Dados da viatura"
        '
        'botaoGravarDadosDaViatura
        '
        Me.botaoGravarDadosDaViatura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravarDadosDaViatura.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoGravarDadosDaViatura.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoGravarDadosDaViatura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoGravarDadosDaViatura.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravarDadosDaViatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoGravarDadosDaViatura.Image = CType(resources.GetObject("botaoGravarDadosDaViatura.Image"), System.Drawing.Image)
        Me.botaoGravarDadosDaViatura.Location = New System.Drawing.Point(207, 257)
        Me.botaoGravarDadosDaViatura.Name = "botaoGravarDadosDaViatura"
        Me.botaoGravarDadosDaViatura.Size = New System.Drawing.Size(90, 27)
        Me.botaoGravarDadosDaViatura.TabIndex = 47
        Me.botaoGravarDadosDaViatura.Text = "Gravar"
        Me.botaoGravarDadosDaViatura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.botaoGravarDadosDaViatura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravarDadosDaViatura.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.textoDescricaoAvaria)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(5, 164)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(295, 89)
        Me.GroupBox6.TabIndex = 209
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Descrição da avaria"
        '
        'textoDescricaoAvaria
        '
        Me.textoDescricaoAvaria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoDescricaoAvaria.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescricaoAvaria.Location = New System.Drawing.Point(3, 19)
        Me.textoDescricaoAvaria.Name = "textoDescricaoAvaria"
        Me.textoDescricaoAvaria.Size = New System.Drawing.Size(289, 67)
        Me.textoDescricaoAvaria.TabIndex = 201
        Me.textoDescricaoAvaria.Text = ""
        '
        'textoMatricula
        '
        Me.textoMatricula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoMatricula.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMatricula.ForeColor = System.Drawing.Color.Black
        Me.textoMatricula.HintForeColor = System.Drawing.Color.Empty
        Me.textoMatricula.HintText = ""
        Me.textoMatricula.isPassword = False
        Me.textoMatricula.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoMatricula.LineIdleColor = System.Drawing.Color.Gray
        Me.textoMatricula.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoMatricula.LineThickness = 1
        Me.textoMatricula.Location = New System.Drawing.Point(106, 48)
        Me.textoMatricula.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoMatricula.Name = "textoMatricula"
        Me.textoMatricula.Size = New System.Drawing.Size(194, 24)
        Me.textoMatricula.TabIndex = 228
        Me.textoMatricula.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 24)
        Me.Label5.TabIndex = 229
        Me.Label5.Text = "Matrícula:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoMotor
        '
        Me.textoMotor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoMotor.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMotor.ForeColor = System.Drawing.Color.Black
        Me.textoMotor.HintForeColor = System.Drawing.Color.Empty
        Me.textoMotor.HintText = ""
        Me.textoMotor.isPassword = False
        Me.textoMotor.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoMotor.LineIdleColor = System.Drawing.Color.Gray
        Me.textoMotor.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoMotor.LineThickness = 1
        Me.textoMotor.Location = New System.Drawing.Point(106, 132)
        Me.textoMotor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoMotor.Name = "textoMotor"
        Me.textoMotor.Size = New System.Drawing.Size(194, 24)
        Me.textoMotor.TabIndex = 226
        Me.textoMotor.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 24)
        Me.Label8.TabIndex = 227
        Me.Label8.Text = "Motor:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoCor
        '
        Me.textoCor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoCor.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCor.ForeColor = System.Drawing.Color.Black
        Me.textoCor.HintForeColor = System.Drawing.Color.Empty
        Me.textoCor.HintText = ""
        Me.textoCor.isPassword = False
        Me.textoCor.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoCor.LineIdleColor = System.Drawing.Color.Gray
        Me.textoCor.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoCor.LineThickness = 1
        Me.textoCor.Location = New System.Drawing.Point(106, 104)
        Me.textoCor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoCor.Name = "textoCor"
        Me.textoCor.Size = New System.Drawing.Size(194, 24)
        Me.textoCor.TabIndex = 224
        Me.textoCor.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 24)
        Me.Label9.TabIndex = 225
        Me.Label9.Text = "Cor:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoModelo
        '
        Me.textoModelo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoModelo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoModelo.ForeColor = System.Drawing.Color.Black
        Me.textoModelo.HintForeColor = System.Drawing.Color.Empty
        Me.textoModelo.HintText = ""
        Me.textoModelo.isPassword = False
        Me.textoModelo.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoModelo.LineIdleColor = System.Drawing.Color.Gray
        Me.textoModelo.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoModelo.LineThickness = 1
        Me.textoModelo.Location = New System.Drawing.Point(106, 76)
        Me.textoModelo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoModelo.Name = "textoModelo"
        Me.textoModelo.Size = New System.Drawing.Size(194, 24)
        Me.textoModelo.TabIndex = 222
        Me.textoModelo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 24)
        Me.Label10.TabIndex = 223
        Me.Label10.Text = "Modelo:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoMarca
        '
        Me.textoMarca.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoMarca.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMarca.ForeColor = System.Drawing.Color.Black
        Me.textoMarca.HintForeColor = System.Drawing.Color.Empty
        Me.textoMarca.HintText = ""
        Me.textoMarca.isPassword = False
        Me.textoMarca.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoMarca.LineIdleColor = System.Drawing.Color.Gray
        Me.textoMarca.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoMarca.LineThickness = 1
        Me.textoMarca.Location = New System.Drawing.Point(106, 21)
        Me.textoMarca.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoMarca.Name = "textoMarca"
        Me.textoMarca.Size = New System.Drawing.Size(194, 24)
        Me.textoMarca.TabIndex = 220
        Me.textoMarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 24)
        Me.Label11.TabIndex = 221
        Me.Label11.Text = "Marca:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'menuVer
        '
        Me.menuVer.Controls.Add(Me.GroupBox2)
        Me.menuVer.Controls.Add(Me.GroupBox3)
        Me.menuVer.Location = New System.Drawing.Point(4, 26)
        Me.menuVer.Name = "menuVer"
        Me.menuVer.Padding = New System.Windows.Forms.Padding(3)
        Me.menuVer.Size = New System.Drawing.Size(339, 405)
        Me.menuVer.TabIndex = 1
        Me.menuVer.Text = "VISUALIZAÇÃO"
        Me.menuVer.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.textoTituloZ3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.textoTituloZ2)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.textoTituloZ1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 185)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(325, 133)
        Me.GroupBox2.TabIndex = 56
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Título dos comentários (Em zonas)"
        '
        'textoTituloZ3
        '
        Me.textoTituloZ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTituloZ3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTituloZ3.ForeColor = System.Drawing.Color.Black
        Me.textoTituloZ3.HintForeColor = System.Drawing.Color.Empty
        Me.textoTituloZ3.HintText = ""
        Me.textoTituloZ3.isPassword = False
        Me.textoTituloZ3.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTituloZ3.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTituloZ3.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTituloZ3.LineThickness = 1
        Me.textoTituloZ3.Location = New System.Drawing.Point(83, 85)
        Me.textoTituloZ3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTituloZ3.Name = "textoTituloZ3"
        Me.textoTituloZ3.Size = New System.Drawing.Size(194, 24)
        Me.textoTituloZ3.TabIndex = 234
        Me.textoTituloZ3.Text = "OBS"
        Me.textoTituloZ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 24)
        Me.Label4.TabIndex = 235
        Me.Label4.Text = "Zona 3:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTituloZ2
        '
        Me.textoTituloZ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTituloZ2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTituloZ2.ForeColor = System.Drawing.Color.Black
        Me.textoTituloZ2.HintForeColor = System.Drawing.Color.Empty
        Me.textoTituloZ2.HintText = ""
        Me.textoTituloZ2.isPassword = False
        Me.textoTituloZ2.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTituloZ2.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTituloZ2.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTituloZ2.LineThickness = 1
        Me.textoTituloZ2.Location = New System.Drawing.Point(83, 51)
        Me.textoTituloZ2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTituloZ2.Name = "textoTituloZ2"
        Me.textoTituloZ2.Size = New System.Drawing.Size(194, 24)
        Me.textoTituloZ2.TabIndex = 232
        Me.textoTituloZ2.Text = "AVARIA"
        Me.textoTituloZ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 24)
        Me.Label2.TabIndex = 233
        Me.Label2.Text = "Zona 2:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTituloZ1
        '
        Me.textoTituloZ1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTituloZ1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTituloZ1.ForeColor = System.Drawing.Color.Black
        Me.textoTituloZ1.HintForeColor = System.Drawing.Color.Empty
        Me.textoTituloZ1.HintText = ""
        Me.textoTituloZ1.isPassword = False
        Me.textoTituloZ1.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTituloZ1.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTituloZ1.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTituloZ1.LineThickness = 1
        Me.textoTituloZ1.Location = New System.Drawing.Point(83, 24)
        Me.textoTituloZ1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTituloZ1.Name = "textoTituloZ1"
        Me.textoTituloZ1.Size = New System.Drawing.Size(194, 24)
        Me.textoTituloZ1.TabIndex = 230
        Me.textoTituloZ1.Text = "DADOS DA VIATURA"
        Me.textoTituloZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 24)
        Me.Label3.TabIndex = 231
        Me.Label3.Text = "Zona1:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.textoEspacamento)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.selectorMostrarValorEmDolar)
        Me.GroupBox3.Controls.Add(Me.selectorMostrarValorPorExtenso)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(325, 159)
        Me.GroupBox3.TabIndex = 55
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Intervenientes"
        '
        'textoEspacamento
        '
        Me.textoEspacamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEspacamento.Location = New System.Drawing.Point(120, 125)
        Me.textoEspacamento.Name = "textoEspacamento"
        Me.textoEspacamento.Size = New System.Drawing.Size(95, 23)
        Me.textoEspacamento.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Espaçamento:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'selectorMostrarValorEmDolar
        '
        Me.selectorMostrarValorEmDolar.AutoSize = True
        Me.selectorMostrarValorEmDolar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarValorEmDolar.Location = New System.Drawing.Point(6, 54)
        Me.selectorMostrarValorEmDolar.Name = "selectorMostrarValorEmDolar"
        Me.selectorMostrarValorEmDolar.Size = New System.Drawing.Size(162, 21)
        Me.selectorMostrarValorEmDolar.TabIndex = 1
        Me.selectorMostrarValorEmDolar.Text = "Mostrar valor em dólar"
        Me.selectorMostrarValorEmDolar.UseVisualStyleBackColor = True
        '
        'selectorMostrarValorPorExtenso
        '
        Me.selectorMostrarValorPorExtenso.AutoSize = True
        Me.selectorMostrarValorPorExtenso.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarValorPorExtenso.Location = New System.Drawing.Point(6, 22)
        Me.selectorMostrarValorPorExtenso.Name = "selectorMostrarValorPorExtenso"
        Me.selectorMostrarValorPorExtenso.Size = New System.Drawing.Size(179, 21)
        Me.selectorMostrarValorPorExtenso.TabIndex = 0
        Me.selectorMostrarValorPorExtenso.Text = "Mostrar valor por extenso"
        Me.selectorMostrarValorPorExtenso.UseVisualStyleBackColor = True
        '
        'ContentorTopoTopo
        '
        Me.ContentorTopoTopo.BackColor = System.Drawing.Color.Silver
        Me.ContentorTopoTopo.Controls.Add(Me.MenuStrip1)
        Me.ContentorTopoTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorTopoTopo.Location = New System.Drawing.Point(0, 0)
        Me.ContentorTopoTopo.Name = "ContentorTopoTopo"
        Me.ContentorTopoTopo.Size = New System.Drawing.Size(347, 35)
        Me.ContentorTopoTopo.TabIndex = 53
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuCambiar})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(347, 32)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'menuCambiar
        '
        Me.menuCambiar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoMudaNomeCliente, Me.opcaoMudaTipoCliente, Me.DadodDaViaturaToolStripMenuItem})
        Me.menuCambiar.Image = CType(resources.GetObject("menuCambiar.Image"), System.Drawing.Image)
        Me.menuCambiar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuCambiar.Name = "menuCambiar"
        Me.menuCambiar.Size = New System.Drawing.Size(115, 28)
        Me.menuCambiar.Text = "Cambiar"
        '
        'opcaoMudaNomeCliente
        '
        Me.opcaoMudaNomeCliente.Image = CType(resources.GetObject("opcaoMudaNomeCliente.Image"), System.Drawing.Image)
        Me.opcaoMudaNomeCliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoMudaNomeCliente.Name = "opcaoMudaNomeCliente"
        Me.opcaoMudaNomeCliente.Size = New System.Drawing.Size(230, 30)
        Me.opcaoMudaNomeCliente.Text = "Nome do cliente"
        '
        'opcaoMudaTipoCliente
        '
        Me.opcaoMudaTipoCliente.Image = CType(resources.GetObject("opcaoMudaTipoCliente.Image"), System.Drawing.Image)
        Me.opcaoMudaTipoCliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoMudaTipoCliente.Name = "opcaoMudaTipoCliente"
        Me.opcaoMudaTipoCliente.Size = New System.Drawing.Size(230, 30)
        Me.opcaoMudaTipoCliente.Text = "Tipo de servíço"
        '
        'DadodDaViaturaToolStripMenuItem
        '
        Me.DadodDaViaturaToolStripMenuItem.Name = "DadodDaViaturaToolStripMenuItem"
        Me.DadodDaViaturaToolStripMenuItem.Size = New System.Drawing.Size(230, 30)
        Me.DadodDaViaturaToolStripMenuItem.Text = "Dadod da viatura"
        '
        'ContentorEsquerdaRodape
        '
        Me.ContentorEsquerdaRodape.Controls.Add(Me.legendaEstado)
        Me.ContentorEsquerdaRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentorEsquerdaRodape.Location = New System.Drawing.Point(0, 681)
        Me.ContentorEsquerdaRodape.Name = "ContentorEsquerdaRodape"
        Me.ContentorEsquerdaRodape.Size = New System.Drawing.Size(347, 26)
        Me.ContentorEsquerdaRodape.TabIndex = 52
        '
        'legendaEstado
        '
        Me.legendaEstado.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaEstado.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaEstado.ForeColor = System.Drawing.Color.Red
        Me.legendaEstado.Location = New System.Drawing.Point(0, 8)
        Me.legendaEstado.Name = "legendaEstado"
        Me.legendaEstado.Size = New System.Drawing.Size(347, 18)
        Me.legendaEstado.TabIndex = 52
        Me.legendaEstado.Text = "EM PROCESSAMENTO"
        Me.legendaEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorRelatorio
        '
        Me.contentorRelatorio.Controls.Add(Me.ReportViewer1)
        Me.contentorRelatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorRelatorio.Location = New System.Drawing.Point(347, 0)
        Me.contentorRelatorio.Name = "contentorRelatorio"
        Me.contentorRelatorio.Size = New System.Drawing.Size(544, 707)
        Me.contentorRelatorio.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.contentorRelatorio)
        Me.Panel1.Controls.Add(Me.ContentorEsquerda)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(891, 707)
        Me.Panel1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel1.Text = "Fact:"
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoFactura.Text = "001"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel2.Text = "Via:"
        '
        'rodapeVia
        '
        Me.rodapeVia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVia.ForeColor = System.Drawing.Color.Green
        Me.rodapeVia.Name = "rodapeVia"
        Me.rodapeVia.Size = New System.Drawing.Size(36, 17)
        Me.rodapeVia.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel3.Text = "Nº.modelo:"
        '
        'rodapeNumeroModelo
        '
        Me.rodapeNumeroModelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroModelo.ForeColor = System.Drawing.Color.Red
        Me.rodapeNumeroModelo.Name = "rodapeNumeroModelo"
        Me.rodapeNumeroModelo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNumeroModelo.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(103, 17)
        Me.ToolStripStatusLabel4.Text = "Tipo: (Teste/Real):"
        '
        'rodapeTipoTesteOuReal
        '
        Me.rodapeTipoTesteOuReal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipoTesteOuReal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTipoTesteOuReal.Name = "rodapeTipoTesteOuReal"
        Me.rodapeTipoTesteOuReal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTipoTesteOuReal.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel5.Text = " Is próF:"
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(36, 17)
        Me.rodapeEhProforma.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel6.Text = "Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel7.Text = "Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel2, Me.rodapeVia, Me.ToolStripStatusLabel3, Me.rodapeNumeroModelo, Me.ToolStripStatusLabel4, Me.rodapeTipoTesteOuReal, Me.ToolStripStatusLabel5, Me.rodapeEhProforma, Me.ToolStripStatusLabel6, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel7, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel8, Me.rodapeOrientacao, Me.ToolStripStatusLabel9, Me.rodapeApelidoCliente})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 707)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(891, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel8.Text = "Orientação"
        '
        'rodapeOrientacao
        '
        Me.rodapeOrientacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeOrientacao.Name = "rodapeOrientacao"
        Me.rodapeOrientacao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeOrientacao.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel9.Text = "Cli: "
        '
        'rodapeApelidoCliente
        '
        Me.rodapeApelidoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelidoCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeApelidoCliente.Name = "rodapeApelidoCliente"
        Me.rodapeApelidoCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeApelidoCliente.Text = "Vazio"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 1
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(544, 707)
        Me.ReportViewer1.TabIndex = 2
        '
        'contentorRodape
        '
        Me.contentorRodape.BackColor = System.Drawing.Color.White
        Me.contentorRodape.Controls.Add(Me.Button1)
        Me.contentorRodape.Controls.Add(Me.botaoImprimir)
        Me.contentorRodape.Controls.Add(Me.StatusStrip2)
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 145)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(347, 66)
        Me.contentorRodape.TabIndex = 47
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(176, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(164, 32)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "Actualizar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'botaoImprimir
        '
        Me.botaoImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoImprimir.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoImprimir.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoImprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoImprimir.Image = CType(resources.GetObject("botaoImprimir.Image"), System.Drawing.Image)
        Me.botaoImprimir.Location = New System.Drawing.Point(7, 6)
        Me.botaoImprimir.Name = "botaoImprimir"
        Me.botaoImprimir.Size = New System.Drawing.Size(163, 32)
        Me.botaoImprimir.TabIndex = 42
        Me.botaoImprimir.Text = "Imprimir e sair"
        Me.botaoImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.botaoImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoImprimir.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.ToolStripStatusLabel11, Me.ToolStripStatusLabel12, Me.ToolStripStatusLabel13, Me.ToolStripStatusLabel14, Me.ToolStripStatusLabel15, Me.ToolStripStatusLabel16, Me.rodapeTipo, Me.ToolStripStatusLabel17, Me.ToolStripStatusLabel18, Me.ToolStripStatusLabel19, Me.rodapeMostrarVelorDolar, Me.ToolStripStatusLabel20, Me.rodpaValorPorExtenso, Me.ToolStripStatusLabel21, Me.rodapeEspacamento})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 44)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(347, 22)
        Me.StatusStrip2.TabIndex = 2
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel10.Text = "Factura: "
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel11.Text = "001"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel12.Text = "Via: "
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel13.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel13.Text = "Vazio"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(97, 17)
        Me.ToolStripStatusLabel14.Text = "   Nº do modelo: "
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel15.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel15.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(103, 17)
        Me.ToolStripStatusLabel16.Text = "Tipo: (Teste/Real):"
        '
        'rodapeTipo
        '
        Me.rodapeTipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipo.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTipo.Name = "rodapeTipo"
        Me.rodapeTipo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTipo.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(79, 17)
        Me.ToolStripStatusLabel17.Text = " Is pró-forma:"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel18.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel18.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel19.Text = "Sou dolar: "
        '
        'rodapeMostrarVelorDolar
        '
        Me.rodapeMostrarVelorDolar.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMostrarVelorDolar.Name = "rodapeMostrarVelorDolar"
        Me.rodapeMostrarVelorDolar.Size = New System.Drawing.Size(37, 17)
        Me.rodapeMostrarVelorDolar.Text = "Vazio"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel20.Text = "Extenso: "
        '
        'rodpaValorPorExtenso
        '
        Me.rodpaValorPorExtenso.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodpaValorPorExtenso.ForeColor = System.Drawing.Color.Green
        Me.rodpaValorPorExtenso.Name = "rodpaValorPorExtenso"
        Me.rodpaValorPorExtenso.Size = New System.Drawing.Size(36, 17)
        Me.rodpaValorPorExtenso.Text = "Vazio"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(87, 17)
        Me.ToolStripStatusLabel21.Text = " Espaçamento: "
        '
        'rodapeEspacamento
        '
        Me.rodapeEspacamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEspacamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeEspacamento.Name = "rodapeEspacamento"
        Me.rodapeEspacamento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeEspacamento.Text = "Vazio"
        '
        'frmFtPsA4SoMecanica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 729)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmFacturaGrandePSVerticalRapida"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Emissão de factura Rápida"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContentorEsquerda.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContentorEsquerdaTopoBaixo.ResumeLayout(False)
        Me.CnotentorTopoGeral.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.menuViatura.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.menuVer.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.textoEspacamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentorTopoTopo.ResumeLayout(False)
        Me.ContentorTopoTopo.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContentorEsquerdaRodape.ResumeLayout(False)
        Me.contentorRelatorio.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.contentorRodape.ResumeLayout(False)
        Me.contentorRodape.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents contentorRelatorio As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents botaorRecarregar As System.Windows.Forms.Button
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents ContentorEsquerdaRodape As System.Windows.Forms.Panel
    Friend WithEvents legendaEstado As System.Windows.Forms.Label
    Friend WithEvents ContentorEsquerdaTopoBaixo As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CnotentorTopoGeral As System.Windows.Forms.Panel
    Friend WithEvents ContentorTopoTopo As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents menuVer As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents textoEspacamento As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents selectorMostrarValorEmDolar As System.Windows.Forms.CheckBox
    Friend WithEvents selectorMostrarValorPorExtenso As System.Windows.Forms.CheckBox
    Friend WithEvents menuViatura As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents textoDescricaoAvaria As System.Windows.Forms.RichTextBox
    Friend WithEvents textoMatricula As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoMotor As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoCor As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoModelo As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoMarca As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents menuCambiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoMudaNomeCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoMudaTipoCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoGravarDadosDaViatura As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoPecas As System.Windows.Forms.Button
    Friend WithEvents botaoServicos As System.Windows.Forms.Button
    Friend WithEvents DadodDaViaturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents textoTituloZ3 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoTituloZ2 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoTituloZ1 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFactura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTipoTesteOuReal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeOrientacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeApelidoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents contentorRodape As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents botaoImprimir As System.Windows.Forms.Button
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTipo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMostrarVelorDolar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodpaValorPorExtenso As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEspacamento As System.Windows.Forms.ToolStripStatusLabel
End Class
