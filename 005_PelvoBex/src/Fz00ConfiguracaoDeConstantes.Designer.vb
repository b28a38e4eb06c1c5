<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz00ConfiguracaoDeConstantes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz00ConfiguracaoDeConstantes))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoGravar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.textoApelidoMoeda = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.textoNomeMoeda = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.textoDolar = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.textoTaxaDeLucro = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.textoImpostoIndustrial = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.textoImpostoDeSelos = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoTaxaRetencaoNaFonte = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1010, 38)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.botaoGravar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 493)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1010, 58)
        Me.Panel2.TabIndex = 1
        '
        'botaoGravar
        '
        Me.botaoGravar.ActiveBorderThickness = 1
        Me.botaoGravar.ActiveCornerRadius = 20
        Me.botaoGravar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGravar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.BackColor = System.Drawing.Color.White
        Me.botaoGravar.BackgroundImage = CType(resources.GetObject("botaoGravar.BackgroundImage"), System.Drawing.Image)
        Me.botaoGravar.ButtonText = "Gravar os dados"
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.Dock = System.Windows.Forms.DockStyle.Right
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleBorderThickness = 1
        Me.botaoGravar.IdleCornerRadius = 20
        Me.botaoGravar.IdleFillColor = System.Drawing.Color.White
        Me.botaoGravar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.Location = New System.Drawing.Point(786, 0)
        Me.botaoGravar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(224, 58)
        Me.botaoGravar.TabIndex = 28
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 38)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1010, 455)
        Me.Panel3.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel6)
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(13, 207)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(413, 241)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Variáveis de testo"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.textoApelidoMoeda)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.textoNomeMoeda)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 19)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(407, 219)
        Me.Panel6.TabIndex = 0
        '
        'textoApelidoMoeda
        '
        Me.textoApelidoMoeda.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoApelidoMoeda.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoApelidoMoeda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoApelidoMoeda.HintForeColor = System.Drawing.Color.Empty
        Me.textoApelidoMoeda.HintText = ""
        Me.textoApelidoMoeda.isPassword = False
        Me.textoApelidoMoeda.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoApelidoMoeda.LineIdleColor = System.Drawing.Color.Gray
        Me.textoApelidoMoeda.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoApelidoMoeda.LineThickness = 1
        Me.textoApelidoMoeda.Location = New System.Drawing.Point(224, 83)
        Me.textoApelidoMoeda.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoApelidoMoeda.Name = "textoApelidoMoeda"
        Me.textoApelidoMoeda.Size = New System.Drawing.Size(175, 29)
        Me.textoApelidoMoeda.TabIndex = 167
        Me.textoApelidoMoeda.Text = "AOA"
        Me.textoApelidoMoeda.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 29)
        Me.Label8.TabIndex = 166
        Me.Label8.Text = "Abreviatura da moeda:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNomeMoeda
        '
        Me.textoNomeMoeda.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoNomeMoeda.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeMoeda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoNomeMoeda.HintForeColor = System.Drawing.Color.Empty
        Me.textoNomeMoeda.HintText = ""
        Me.textoNomeMoeda.isPassword = False
        Me.textoNomeMoeda.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoNomeMoeda.LineIdleColor = System.Drawing.Color.Gray
        Me.textoNomeMoeda.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoNomeMoeda.LineThickness = 1
        Me.textoNomeMoeda.Location = New System.Drawing.Point(224, 44)
        Me.textoNomeMoeda.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoNomeMoeda.Name = "textoNomeMoeda"
        Me.textoNomeMoeda.Size = New System.Drawing.Size(175, 29)
        Me.textoNomeMoeda.TabIndex = 165
        Me.textoNomeMoeda.Text = "Kwanza"
        Me.textoNomeMoeda.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(206, 29)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = "Nome da moeda:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(444, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(473, 192)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Variáveis lógicas"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.textoTaxaRetencaoNaFonte)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 15)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(467, 174)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(13, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(413, 195)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Variáveis numéricas"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.textoDolar)
        Me.Panel4.Controls.Add(Me.textoTaxaDeLucro)
        Me.Panel4.Controls.Add(Me.textoImpostoIndustrial)
        Me.Panel4.Controls.Add(Me.textoImpostoDeSelos)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(407, 173)
        Me.Panel4.TabIndex = 0
        '
        'textoDolar
        '
        Me.textoDolar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoDolar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDolar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoDolar.HintForeColor = System.Drawing.Color.Empty
        Me.textoDolar.HintText = ""
        Me.textoDolar.isPassword = False
        Me.textoDolar.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoDolar.LineIdleColor = System.Drawing.Color.Gray
        Me.textoDolar.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoDolar.LineThickness = 1
        Me.textoDolar.Location = New System.Drawing.Point(213, 132)
        Me.textoDolar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoDolar.Name = "textoDolar"
        Me.textoDolar.Size = New System.Drawing.Size(153, 29)
        Me.textoDolar.TabIndex = 161
        Me.textoDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'textoTaxaDeLucro
        '
        Me.textoTaxaDeLucro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTaxaDeLucro.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxaDeLucro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoTaxaDeLucro.HintForeColor = System.Drawing.Color.Empty
        Me.textoTaxaDeLucro.HintText = ""
        Me.textoTaxaDeLucro.isPassword = False
        Me.textoTaxaDeLucro.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTaxaDeLucro.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTaxaDeLucro.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTaxaDeLucro.LineThickness = 1
        Me.textoTaxaDeLucro.Location = New System.Drawing.Point(213, 99)
        Me.textoTaxaDeLucro.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTaxaDeLucro.Name = "textoTaxaDeLucro"
        Me.textoTaxaDeLucro.Size = New System.Drawing.Size(153, 29)
        Me.textoTaxaDeLucro.TabIndex = 160
        Me.textoTaxaDeLucro.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'textoImpostoIndustrial
        '
        Me.textoImpostoIndustrial.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoImpostoIndustrial.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoImpostoIndustrial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoImpostoIndustrial.HintForeColor = System.Drawing.Color.Empty
        Me.textoImpostoIndustrial.HintText = ""
        Me.textoImpostoIndustrial.isPassword = False
        Me.textoImpostoIndustrial.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoImpostoIndustrial.LineIdleColor = System.Drawing.Color.Gray
        Me.textoImpostoIndustrial.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoImpostoIndustrial.LineThickness = 1
        Me.textoImpostoIndustrial.Location = New System.Drawing.Point(213, 36)
        Me.textoImpostoIndustrial.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoImpostoIndustrial.Name = "textoImpostoIndustrial"
        Me.textoImpostoIndustrial.Size = New System.Drawing.Size(153, 29)
        Me.textoImpostoIndustrial.TabIndex = 158
        Me.textoImpostoIndustrial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'textoImpostoDeSelos
        '
        Me.textoImpostoDeSelos.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoImpostoDeSelos.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoImpostoDeSelos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoImpostoDeSelos.HintForeColor = System.Drawing.Color.Empty
        Me.textoImpostoDeSelos.HintText = ""
        Me.textoImpostoDeSelos.isPassword = False
        Me.textoImpostoDeSelos.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoImpostoDeSelos.LineIdleColor = System.Drawing.Color.Gray
        Me.textoImpostoDeSelos.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoImpostoDeSelos.LineThickness = 1
        Me.textoImpostoDeSelos.Location = New System.Drawing.Point(213, 3)
        Me.textoImpostoDeSelos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoImpostoDeSelos.Name = "textoImpostoDeSelos"
        Me.textoImpostoDeSelos.Size = New System.Drawing.Size(153, 29)
        Me.textoImpostoDeSelos.TabIndex = 157
        Me.textoImpostoDeSelos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(203, 29)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Câmbio do dólar:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(203, 29)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Taxa máxima de lucro:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(203, 29)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Imposto industrial:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(203, 29)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Imposto de selo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTaxaRetencaoNaFonte
        '
        Me.textoTaxaRetencaoNaFonte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoTaxaRetencaoNaFonte.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxaRetencaoNaFonte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoTaxaRetencaoNaFonte.HintForeColor = System.Drawing.Color.Empty
        Me.textoTaxaRetencaoNaFonte.HintText = ""
        Me.textoTaxaRetencaoNaFonte.isPassword = False
        Me.textoTaxaRetencaoNaFonte.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoTaxaRetencaoNaFonte.LineIdleColor = System.Drawing.Color.Gray
        Me.textoTaxaRetencaoNaFonte.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoTaxaRetencaoNaFonte.LineThickness = 1
        Me.textoTaxaRetencaoNaFonte.Location = New System.Drawing.Point(216, 7)
        Me.textoTaxaRetencaoNaFonte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoTaxaRetencaoNaFonte.Name = "textoTaxaRetencaoNaFonte"
        Me.textoTaxaRetencaoNaFonte.Size = New System.Drawing.Size(175, 29)
        Me.textoTaxaRetencaoNaFonte.TabIndex = 169
        Me.textoTaxaRetencaoNaFonte.Text = "0"
        Me.textoTaxaRetencaoNaFonte.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(206, 29)
        Me.Label3.TabIndex = 168
        Me.Label3.Text = "Retenção na Fonte:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Fz00ConfiguracaoDeConstantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fz00ConfiguracaoDeConstantes"
        Me.Size = New System.Drawing.Size(1010, 551)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents textoDolar As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents textoTaxaDeLucro As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents textoImpostoIndustrial As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents textoImpostoDeSelos As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoGravar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents textoApelidoMoeda As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoNomeMoeda As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoTaxaRetencaoNaFonte As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
