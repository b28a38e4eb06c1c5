<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzConfiguracaoDeSeguranca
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzConfiguracaoDeSeguranca))
        Me.panelSala = New System.Windows.Forms.Panel()
        Me.panelCasa = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaModFactura = New System.Windows.Forms.TabPage()
        Me.contentorDocumentosDeVenda = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.textoTempoDeCopia = New System.Windows.Forms.NumericUpDown()
        Me.textoTempoDaSenha = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.botaoBuscarLocal = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comboLocalGeral = New System.Windows.Forms.ComboBox()
        Me.textoLocal = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoLimiteDeTentativas = New System.Windows.Forms.NumericUpDown()
        Me.paginaVariaveisGerais = New System.Windows.Forms.TabPage()
        Me.contentorVendaGeral = New System.Windows.Forms.Panel()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.painelVariaveisAGT = New System.Windows.Forms.Panel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.paginaDefinicoesDeServico = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.panelCasa.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaModFactura.SuspendLayout()
        Me.contentorDocumentosDeVenda.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.textoTempoDeCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textoTempoDaSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.botaoBuscarLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textoLimiteDeTentativas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.paginaVariaveisGerais.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.paginaDefinicoesDeServico.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelSala
        '
        Me.panelSala.BackColor = System.Drawing.Color.White
        Me.panelSala.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelSala.Location = New System.Drawing.Point(0, 595)
        Me.panelSala.Name = "panelSala"
        Me.panelSala.Size = New System.Drawing.Size(1051, 78)
        Me.panelSala.TabIndex = 4
        '
        'panelCasa
        '
        Me.panelCasa.Controls.Add(Me.Panel1)
        Me.panelCasa.Controls.Add(Me.panelSala)
        Me.panelCasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCasa.Location = New System.Drawing.Point(0, 0)
        Me.panelCasa.Name = "panelCasa"
        Me.panelCasa.Size = New System.Drawing.Size(1051, 673)
        Me.panelCasa.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1051, 595)
        Me.Panel1.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaModFactura)
        Me.TabControl1.Controls.Add(Me.paginaVariaveisGerais)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.paginaDefinicoesDeServico)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1051, 595)
        Me.TabControl1.TabIndex = 0
        '
        'paginaModFactura
        '
        Me.paginaModFactura.Controls.Add(Me.contentorDocumentosDeVenda)
        Me.paginaModFactura.ImageIndex = 1
        Me.paginaModFactura.Location = New System.Drawing.Point(4, 27)
        Me.paginaModFactura.Name = "paginaModFactura"
        Me.paginaModFactura.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaModFactura.Size = New System.Drawing.Size(1043, 564)
        Me.paginaModFactura.TabIndex = 1
        Me.paginaModFactura.Text = "PERÍODOS/PRAZO"
        Me.paginaModFactura.UseVisualStyleBackColor = True
        '
        'contentorDocumentosDeVenda
        '
        Me.contentorDocumentosDeVenda.Controls.Add(Me.GroupBox1)
        Me.contentorDocumentosDeVenda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDocumentosDeVenda.Location = New System.Drawing.Point(3, 3)
        Me.contentorDocumentosDeVenda.Name = "contentorDocumentosDeVenda"
        Me.contentorDocumentosDeVenda.Size = New System.Drawing.Size(1037, 558)
        Me.contentorDocumentosDeVenda.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.textoTempoDeCopia)
        Me.GroupBox1.Controls.Add(Me.textoTempoDaSenha)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.textoLimiteDeTentativas)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1037, 558)
        Me.GroupBox1.TabIndex = 226
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Outras Definições"
        '
        'textoTempoDeCopia
        '
        Me.textoTempoDeCopia.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoDeCopia.Location = New System.Drawing.Point(316, 106)
        Me.textoTempoDeCopia.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.textoTempoDeCopia.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.textoTempoDeCopia.Name = "textoTempoDeCopia"
        Me.textoTempoDeCopia.Size = New System.Drawing.Size(72, 27)
        Me.textoTempoDeCopia.TabIndex = 188
        Me.textoTempoDeCopia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoTempoDeCopia.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'textoTempoDaSenha
        '
        Me.textoTempoDaSenha.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoDaSenha.Location = New System.Drawing.Point(316, 67)
        Me.textoTempoDaSenha.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.textoTempoDaSenha.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.textoTempoDaSenha.Name = "textoTempoDaSenha"
        Me.textoTempoDaSenha.Size = New System.Drawing.Size(72, 27)
        Me.textoTempoDaSenha.TabIndex = 187
        Me.textoTempoDaSenha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoTempoDaSenha.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.botaoBuscarLocal)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.comboLocalGeral)
        Me.GroupBox2.Controls.Add(Me.textoLocal)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 164)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(837, 113)
        Me.GroupBox2.TabIndex = 186
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Onde sejeja guardar as cópias de segurança?"
        '
        'botaoBuscarLocal
        '
        Me.botaoBuscarLocal.Image = CType(resources.GetObject("botaoBuscarLocal.Image"), System.Drawing.Image)
        Me.botaoBuscarLocal.Location = New System.Drawing.Point(786, 59)
        Me.botaoBuscarLocal.Margin = New System.Windows.Forms.Padding(2)
        Me.botaoBuscarLocal.Name = "botaoBuscarLocal"
        Me.botaoBuscarLocal.Size = New System.Drawing.Size(32, 28)
        Me.botaoBuscarLocal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoBuscarLocal.TabIndex = 175
        Me.botaoBuscarLocal.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(167, 28)
        Me.Label7.TabIndex = 177
        Me.Label7.Text = "Local:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboLocalGeral
        '
        Me.comboLocalGeral.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboLocalGeral.FormattingEnabled = True
        Me.comboLocalGeral.Items.AddRange(New Object() {"Sistema", "Personalizado"})
        Me.comboLocalGeral.Location = New System.Drawing.Point(6, 58)
        Me.comboLocalGeral.Margin = New System.Windows.Forms.Padding(2)
        Me.comboLocalGeral.Name = "comboLocalGeral"
        Me.comboLocalGeral.Size = New System.Drawing.Size(168, 29)
        Me.comboLocalGeral.TabIndex = 0
        '
        'textoLocal
        '
        Me.textoLocal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoLocal.Enabled = False
        Me.textoLocal.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLocal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.textoLocal.HintForeColor = System.Drawing.Color.Empty
        Me.textoLocal.HintText = ""
        Me.textoLocal.isPassword = False
        Me.textoLocal.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoLocal.LineIdleColor = System.Drawing.Color.Gray
        Me.textoLocal.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoLocal.LineThickness = 1
        Me.textoLocal.Location = New System.Drawing.Point(193, 58)
        Me.textoLocal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoLocal.Name = "textoLocal"
        Me.textoLocal.Size = New System.Drawing.Size(579, 29)
        Me.textoLocal.TabIndex = 174
        Me.textoLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(190, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(581, 28)
        Me.Label8.TabIndex = 173
        Me.Label8.Text = "Local de Cópias de Segurança:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(395, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 29)
        Me.Label6.TabIndex = 185
        Me.Label6.Text = "dias"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(395, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 29)
        Me.Label5.TabIndex = 184
        Me.Label5.Text = "dias"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(394, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 29)
        Me.Label2.TabIndex = 183
        Me.Label2.Text = "Vezes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(304, 29)
        Me.Label3.TabIndex = 181
        Me.Label3.Text = "Tempo para Cópia de segurança:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(304, 29)
        Me.Label9.TabIndex = 179
        Me.Label9.Text = "Tempo para actualização da senha:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(304, 29)
        Me.Label10.TabIndex = 177
        Me.Label10.Text = "Limite de tentativas (Login):"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoLimiteDeTentativas
        '
        Me.textoLimiteDeTentativas.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLimiteDeTentativas.Location = New System.Drawing.Point(316, 28)
        Me.textoLimiteDeTentativas.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.textoLimiteDeTentativas.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.textoLimiteDeTentativas.Name = "textoLimiteDeTentativas"
        Me.textoLimiteDeTentativas.Size = New System.Drawing.Size(72, 27)
        Me.textoLimiteDeTentativas.TabIndex = 0
        Me.textoLimiteDeTentativas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoLimiteDeTentativas.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'paginaVariaveisGerais
        '
        Me.paginaVariaveisGerais.Controls.Add(Me.contentorVendaGeral)
        Me.paginaVariaveisGerais.ImageIndex = 0
        Me.paginaVariaveisGerais.Location = New System.Drawing.Point(4, 27)
        Me.paginaVariaveisGerais.Name = "paginaVariaveisGerais"
        Me.paginaVariaveisGerais.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaVariaveisGerais.Size = New System.Drawing.Size(1043, 501)
        Me.paginaVariaveisGerais.TabIndex = 0
        Me.paginaVariaveisGerais.Text = "VARIÁVEIS DE VENDA"
        Me.paginaVariaveisGerais.UseVisualStyleBackColor = True
        '
        'contentorVendaGeral
        '
        Me.contentorVendaGeral.BackColor = System.Drawing.Color.White
        Me.contentorVendaGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorVendaGeral.Location = New System.Drawing.Point(3, 3)
        Me.contentorVendaGeral.Name = "contentorVendaGeral"
        Me.contentorVendaGeral.Size = New System.Drawing.Size(1037, 495)
        Me.contentorVendaGeral.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.painelVariaveisAGT)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1043, 501)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Nº de CÓPIAS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'painelVariaveisAGT
        '
        Me.painelVariaveisAGT.BackColor = System.Drawing.Color.White
        Me.painelVariaveisAGT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelVariaveisAGT.Location = New System.Drawing.Point(3, 3)
        Me.painelVariaveisAGT.Name = "painelVariaveisAGT"
        Me.painelVariaveisAGT.Size = New System.Drawing.Size(1037, 495)
        Me.painelVariaveisAGT.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1043, 501)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Outras definições"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'paginaDefinicoesDeServico
        '
        Me.paginaDefinicoesDeServico.Controls.Add(Me.Panel2)
        Me.paginaDefinicoesDeServico.Location = New System.Drawing.Point(4, 27)
        Me.paginaDefinicoesDeServico.Name = "paginaDefinicoesDeServico"
        Me.paginaDefinicoesDeServico.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaDefinicoesDeServico.Size = New System.Drawing.Size(1043, 501)
        Me.paginaDefinicoesDeServico.TabIndex = 4
        Me.paginaDefinicoesDeServico.Text = "Serviços"
        Me.paginaDefinicoesDeServico.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1037, 495)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox11.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(13, 23)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(538, 349)
        Me.GroupBox11.TabIndex = 225
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Outras Definições"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CarrinhoDeComprasA24.png")
        Me.ImageList1.Images.SetKeyName(1, "FacturaA24.png")
        '
        'FzConfiguracaoDeSeguranca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelCasa)
        Me.Name = "FzConfigModelo"
        Me.Size = New System.Drawing.Size(1051, 673)
        Me.panelCasa.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaModFactura.ResumeLayout(False)
        Me.contentorDocumentosDeVenda.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.textoTempoDeCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textoTempoDaSenha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.botaoBuscarLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textoLimiteDeTentativas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.paginaVariaveisGerais.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.paginaDefinicoesDeServico.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelSala As System.Windows.Forms.Panel
    Friend WithEvents panelCasa As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaVariaveisGerais As System.Windows.Forms.TabPage
    Friend WithEvents paginaModFactura As System.Windows.Forms.TabPage
    Friend WithEvents contentorVendaGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorDocumentosDeVenda As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents painelVariaveisAGT As System.Windows.Forms.Panel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents paginaDefinicoesDeServico As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents textoLimiteDeTentativas As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoBuscarLocal As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comboLocalGeral As System.Windows.Forms.ComboBox
    Friend WithEvents textoLocal As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoTempoDeCopia As System.Windows.Forms.NumericUpDown
    Friend WithEvents textoTempoDaSenha As System.Windows.Forms.NumericUpDown
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

End Class
