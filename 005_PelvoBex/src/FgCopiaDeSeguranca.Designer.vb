<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FgCopiaDeSeguranca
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FgCopiaDeSeguranca))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaCopia = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.selectorFecharNoFinal = New System.Windows.Forms.CheckBox()
        Me.legendaValidacaoComentario = New System.Windows.Forms.Label()
        Me.textoDescricao = New System.Windows.Forms.TextBox()
        Me.legendaDescricao = New System.Windows.Forms.Label()
        Me.botaoEfectuarCopia = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.selectorPersonalizar = New System.Windows.Forms.CheckBox()
        Me.selectorAddDescricao = New System.Windows.Forms.CheckBox()
        Me.paginaRestauro = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.tabela2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.botaoBuscar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoRestaurar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.fotoDoWinRar = New System.Windows.Forms.Label()
        Me.paginaEstatistica = New System.Windows.Forms.TabPage()
        Me.textoDescricaMotivoRestauro = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoDataUltimaReposicao = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoNumeroDeReposicoes = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListaDeImagens = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.rodapeCaminho = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeComentarioCorrecto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCopia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.paginaCopia.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.paginaRestauro.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.paginaEstatistica.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(654, 583)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(654, 583)
        Me.Panel4.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.paginaCopia)
        Me.TabControl1.Controls.Add(Me.paginaRestauro)
        Me.TabControl1.Controls.Add(Me.paginaEstatistica)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ListaDeImagens
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(8, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(654, 583)
        Me.TabControl1.TabIndex = 0
        '
        'paginaCopia
        '
        Me.paginaCopia.Controls.Add(Me.Panel2)
        Me.paginaCopia.Controls.Add(Me.legendaValidacaoComentario)
        Me.paginaCopia.Controls.Add(Me.textoDescricao)
        Me.paginaCopia.Controls.Add(Me.legendaDescricao)
        Me.paginaCopia.Controls.Add(Me.selectorPersonalizar)
        Me.paginaCopia.Controls.Add(Me.selectorAddDescricao)
        Me.paginaCopia.ImageKey = "BackUp32.png"
        Me.paginaCopia.Location = New System.Drawing.Point(4, 41)
        Me.paginaCopia.Name = "paginaCopia"
        Me.paginaCopia.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaCopia.Size = New System.Drawing.Size(646, 538)
        Me.paginaCopia.TabIndex = 0
        Me.paginaCopia.Text = "CÓPIA DE SEGURANÇA"
        Me.paginaCopia.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.selectorFecharNoFinal)
        Me.Panel2.Controls.Add(Me.botaoEfectuarCopia)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 454)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(640, 81)
        Me.Panel2.TabIndex = 180
        '
        'selectorFecharNoFinal
        '
        Me.selectorFecharNoFinal.AutoSize = True
        Me.selectorFecharNoFinal.Checked = True
        Me.selectorFecharNoFinal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selectorFecharNoFinal.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorFecharNoFinal.Location = New System.Drawing.Point(8, 32)
        Me.selectorFecharNoFinal.Name = "selectorFecharNoFinal"
        Me.selectorFecharNoFinal.Size = New System.Drawing.Size(166, 20)
        Me.selectorFecharNoFinal.TabIndex = 179
        Me.selectorFecharNoFinal.Text = "Fechar depois de concluir"
        Me.selectorFecharNoFinal.UseVisualStyleBackColor = True
        '
        'legendaValidacaoComentario
        '
        Me.legendaValidacaoComentario.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidacaoComentario.ForeColor = System.Drawing.Color.Red
        Me.legendaValidacaoComentario.Location = New System.Drawing.Point(8, 188)
        Me.legendaValidacaoComentario.Name = "legendaValidacaoComentario"
        Me.legendaValidacaoComentario.Size = New System.Drawing.Size(582, 26)
        Me.legendaValidacaoComentario.TabIndex = 178
        Me.legendaValidacaoComentario.Text = "..."
        Me.legendaValidacaoComentario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidacaoComentario.Visible = False
        '
        'textoDescricao
        '
        Me.textoDescricao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescricao.Location = New System.Drawing.Point(8, 158)
        Me.textoDescricao.MaxLength = 30
        Me.textoDescricao.Name = "textoDescricao"
        Me.textoDescricao.Size = New System.Drawing.Size(563, 27)
        Me.textoDescricao.TabIndex = 177
        Me.textoDescricao.Visible = False
        '
        'legendaDescricao
        '
        Me.legendaDescricao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDescricao.Location = New System.Drawing.Point(8, 124)
        Me.legendaDescricao.Name = "legendaDescricao"
        Me.legendaDescricao.Size = New System.Drawing.Size(563, 26)
        Me.legendaDescricao.TabIndex = 176
        Me.legendaDescricao.Text = "Escreva uma descrição sobre esta cópia:"
        Me.legendaDescricao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.legendaDescricao.Visible = False
        '
        'botaoEfectuarCopia
        '
        Me.botaoEfectuarCopia.ActiveBorderThickness = 1
        Me.botaoEfectuarCopia.ActiveCornerRadius = 20
        Me.botaoEfectuarCopia.ActiveFillColor = System.Drawing.Color.Green
        Me.botaoEfectuarCopia.ActiveForecolor = System.Drawing.Color.White
        Me.botaoEfectuarCopia.ActiveLineColor = System.Drawing.Color.Green
        Me.botaoEfectuarCopia.BackColor = System.Drawing.Color.Transparent
        Me.botaoEfectuarCopia.BackgroundImage = CType(resources.GetObject("botaoEfectuarCopia.BackgroundImage"), System.Drawing.Image)
        Me.botaoEfectuarCopia.ButtonText = "Efectuar a cópia"
        Me.botaoEfectuarCopia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEfectuarCopia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEfectuarCopia.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoEfectuarCopia.IdleBorderThickness = 1
        Me.botaoEfectuarCopia.IdleCornerRadius = 20
        Me.botaoEfectuarCopia.IdleFillColor = System.Drawing.Color.White
        Me.botaoEfectuarCopia.IdleForecolor = System.Drawing.Color.Green
        Me.botaoEfectuarCopia.IdleLineColor = System.Drawing.Color.Green
        Me.botaoEfectuarCopia.Location = New System.Drawing.Point(397, 17)
        Me.botaoEfectuarCopia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoEfectuarCopia.Name = "botaoEfectuarCopia"
        Me.botaoEfectuarCopia.Size = New System.Drawing.Size(190, 46)
        Me.botaoEfectuarCopia.TabIndex = 175
        Me.botaoEfectuarCopia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'selectorPersonalizar
        '
        Me.selectorPersonalizar.AutoSize = True
        Me.selectorPersonalizar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPersonalizar.Location = New System.Drawing.Point(8, 39)
        Me.selectorPersonalizar.Name = "selectorPersonalizar"
        Me.selectorPersonalizar.Size = New System.Drawing.Size(356, 25)
        Me.selectorPersonalizar.TabIndex = 3
        Me.selectorPersonalizar.Text = "Desejo salvar a cópia num local específico"
        Me.selectorPersonalizar.UseVisualStyleBackColor = True
        '
        'selectorAddDescricao
        '
        Me.selectorAddDescricao.AutoSize = True
        Me.selectorAddDescricao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorAddDescricao.Location = New System.Drawing.Point(8, 83)
        Me.selectorAddDescricao.Name = "selectorAddDescricao"
        Me.selectorAddDescricao.Size = New System.Drawing.Size(314, 25)
        Me.selectorAddDescricao.TabIndex = 4
        Me.selectorAddDescricao.Text = "Adicionar descrição para esta cópia"
        Me.selectorAddDescricao.UseVisualStyleBackColor = True
        '
        'paginaRestauro
        '
        Me.paginaRestauro.Controls.Add(Me.Panel6)
        Me.paginaRestauro.Controls.Add(Me.Panel5)
        Me.paginaRestauro.ImageIndex = 1
        Me.paginaRestauro.Location = New System.Drawing.Point(4, 41)
        Me.paginaRestauro.Name = "paginaRestauro"
        Me.paginaRestauro.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaRestauro.Size = New System.Drawing.Size(646, 538)
        Me.paginaRestauro.TabIndex = 1
        Me.paginaRestauro.Text = "RESTAURO DOS DADOS"
        Me.paginaRestauro.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.tabela2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(640, 382)
        Me.Panel6.TabIndex = 1
        '
        'tabela2
        '
        Me.tabela2.AllowUserToAddRows = False
        Me.tabela2.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabela2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.tabela2.BackgroundColor = System.Drawing.Color.White
        Me.tabela2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabela2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabela2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.tabela2.ColumnHeadersHeight = 30
        Me.tabela2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column6, Me.Column2, Me.Column3, Me.Column4, Me.Column7})
        Me.tabela2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela2.DoubleBuffered = True
        Me.tabela2.EnableHeadersVisualStyles = False
        Me.tabela2.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabela2.HeaderForeColor = System.Drawing.Color.White
        Me.tabela2.Location = New System.Drawing.Point(0, 0)
        Me.tabela2.Name = "tabela2"
        Me.tabela2.ReadOnly = True
        Me.tabela2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.tabela2.RowHeadersVisible = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabela2.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.tabela2.RowTemplate.Height = 30
        Me.tabela2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabela2.Size = New System.Drawing.Size(640, 382)
        Me.tabela2.TabIndex = 5
        '
        'Column1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 40
        '
        'Column6
        '
        Me.Column6.HeaderText = "Id"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "Designação"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 250
        '
        'Column3
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column3.HeaderText = "Data"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 80
        '
        'Column4
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column4.HeaderText = "Hora"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 80
        '
        'Column7
        '
        Me.Column7.HeaderText = "Servidor"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.ComboBox1)
        Me.Panel5.Controls.Add(Me.botaoBuscar)
        Me.Panel5.Controls.Add(Me.botaoRestaurar)
        Me.Panel5.Controls.Add(Me.fotoDoWinRar)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 385)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(640, 150)
        Me.Panel5.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(448, 24)
        Me.Label1.TabIndex = 179
        Me.Label1.Text = "Motivo do restauro"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Estou testando se o restauro funciona", "Eliminei dados sem querer e pretendo recuperá-los", "Aconteceu um problema inesperado", "Pretendo apagar todos dados e iniciar tudo do zero", "Outro motivo"})
        Me.ComboBox1.Location = New System.Drawing.Point(2, 89)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(451, 29)
        Me.ComboBox1.TabIndex = 178
        Me.ComboBox1.Text = "Seleccione um motivo"
        '
        'botaoBuscar
        '
        Me.botaoBuscar.ActiveBorderThickness = 1
        Me.botaoBuscar.ActiveCornerRadius = 20
        Me.botaoBuscar.ActiveFillColor = System.Drawing.Color.Green
        Me.botaoBuscar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoBuscar.ActiveLineColor = System.Drawing.Color.Green
        Me.botaoBuscar.BackColor = System.Drawing.Color.Transparent
        Me.botaoBuscar.BackgroundImage = CType(resources.GetObject("botaoBuscar.BackgroundImage"), System.Drawing.Image)
        Me.botaoBuscar.ButtonText = "Buscar"
        Me.botaoBuscar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoBuscar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoBuscar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoBuscar.IdleBorderThickness = 1
        Me.botaoBuscar.IdleCornerRadius = 20
        Me.botaoBuscar.IdleFillColor = System.Drawing.Color.White
        Me.botaoBuscar.IdleForecolor = System.Drawing.Color.Green
        Me.botaoBuscar.IdleLineColor = System.Drawing.Color.Green
        Me.botaoBuscar.Location = New System.Drawing.Point(6, 7)
        Me.botaoBuscar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoBuscar.Name = "botaoBuscar"
        Me.botaoBuscar.Size = New System.Drawing.Size(92, 41)
        Me.botaoBuscar.TabIndex = 177
        Me.botaoBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoRestaurar
        '
        Me.botaoRestaurar.ActiveBorderThickness = 1
        Me.botaoRestaurar.ActiveCornerRadius = 20
        Me.botaoRestaurar.ActiveFillColor = System.Drawing.Color.Green
        Me.botaoRestaurar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoRestaurar.ActiveLineColor = System.Drawing.Color.Green
        Me.botaoRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.botaoRestaurar.BackgroundImage = CType(resources.GetObject("botaoRestaurar.BackgroundImage"), System.Drawing.Image)
        Me.botaoRestaurar.ButtonText = "Efectuar restauro"
        Me.botaoRestaurar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRestaurar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRestaurar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoRestaurar.IdleBorderThickness = 1
        Me.botaoRestaurar.IdleCornerRadius = 20
        Me.botaoRestaurar.IdleFillColor = System.Drawing.Color.White
        Me.botaoRestaurar.IdleForecolor = System.Drawing.Color.Green
        Me.botaoRestaurar.IdleLineColor = System.Drawing.Color.Green
        Me.botaoRestaurar.Location = New System.Drawing.Point(473, 61)
        Me.botaoRestaurar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoRestaurar.Name = "botaoRestaurar"
        Me.botaoRestaurar.Size = New System.Drawing.Size(133, 57)
        Me.botaoRestaurar.TabIndex = 176
        Me.botaoRestaurar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fotoDoWinRar
        '
        Me.fotoDoWinRar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fotoDoWinRar.Location = New System.Drawing.Point(117, 7)
        Me.fotoDoWinRar.Name = "fotoDoWinRar"
        Me.fotoDoWinRar.Size = New System.Drawing.Size(326, 41)
        Me.fotoDoWinRar.TabIndex = 8
        Me.fotoDoWinRar.Text = "Aguardando..."
        Me.fotoDoWinRar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paginaEstatistica
        '
        Me.paginaEstatistica.Controls.Add(Me.textoDescricaMotivoRestauro)
        Me.paginaEstatistica.Controls.Add(Me.Label6)
        Me.paginaEstatistica.Controls.Add(Me.textoDataUltimaReposicao)
        Me.paginaEstatistica.Controls.Add(Me.Label4)
        Me.paginaEstatistica.Controls.Add(Me.textoNumeroDeReposicoes)
        Me.paginaEstatistica.Controls.Add(Me.Label3)
        Me.paginaEstatistica.ImageIndex = 2
        Me.paginaEstatistica.Location = New System.Drawing.Point(4, 41)
        Me.paginaEstatistica.Name = "paginaEstatistica"
        Me.paginaEstatistica.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaEstatistica.Size = New System.Drawing.Size(646, 500)
        Me.paginaEstatistica.TabIndex = 2
        Me.paginaEstatistica.Text = "ESTATÍSTICA"
        Me.paginaEstatistica.UseVisualStyleBackColor = True
        '
        'textoDescricaMotivoRestauro
        '
        Me.textoDescricaMotivoRestauro.BackColor = System.Drawing.Color.Transparent
        Me.textoDescricaMotivoRestauro.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescricaMotivoRestauro.Location = New System.Drawing.Point(212, 78)
        Me.textoDescricaMotivoRestauro.Name = "textoDescricaMotivoRestauro"
        Me.textoDescricaMotivoRestauro.Size = New System.Drawing.Size(401, 81)
        Me.textoDescricaMotivoRestauro.TabIndex = 32
        Me.textoDescricaMotivoRestauro.Text = "----"
        Me.textoDescricaMotivoRestauro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 28)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Descrição:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataUltimaReposicao
        '
        Me.textoDataUltimaReposicao.BackColor = System.Drawing.Color.Transparent
        Me.textoDataUltimaReposicao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataUltimaReposicao.Location = New System.Drawing.Point(212, 41)
        Me.textoDataUltimaReposicao.Name = "textoDataUltimaReposicao"
        Me.textoDataUltimaReposicao.Size = New System.Drawing.Size(200, 28)
        Me.textoDataUltimaReposicao.TabIndex = 30
        Me.textoDataUltimaReposicao.Text = "--/--/----"
        Me.textoDataUltimaReposicao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 28)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Última reposição:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNumeroDeReposicoes
        '
        Me.textoNumeroDeReposicoes.BackColor = System.Drawing.Color.Transparent
        Me.textoNumeroDeReposicoes.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroDeReposicoes.Location = New System.Drawing.Point(212, 5)
        Me.textoNumeroDeReposicoes.Name = "textoNumeroDeReposicoes"
        Me.textoNumeroDeReposicoes.Size = New System.Drawing.Size(200, 28)
        Me.textoNumeroDeReposicoes.TabIndex = 28
        Me.textoNumeroDeReposicoes.Text = "0"
        Me.textoNumeroDeReposicoes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 28)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Nº de reposições :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListaDeImagens
        '
        Me.ListaDeImagens.ImageStream = CType(resources.GetObject("ListaDeImagens.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ListaDeImagens.TransparentColor = System.Drawing.Color.Transparent
        Me.ListaDeImagens.Images.SetKeyName(0, "BackUp32.png")
        Me.ListaDeImagens.Images.SetKeyName(1, "RestauroA32.png")
        Me.ListaDeImagens.Images.SetKeyName(2, "AstatisticaA32.png")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = """Cópia de segurança (*.dalmetor)|*.dalmetor|All files (*.*)|*.*"""
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCaminho, Me.ToolStripStatusLabel1, Me.rodapeComentarioCorrecto, Me.ToolStripStatusLabel2, Me.rodapeCodigoCopia})
        Me.rodape.Location = New System.Drawing.Point(0, 523)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(654, 22)
        Me.rodape.TabIndex = 6
        Me.rodape.Text = "StatusStrip1"
        Me.rodape.Visible = False
        '
        'rodapeCaminho
        '
        Me.rodapeCaminho.Font = New System.Drawing.Font("Times New Roman", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCaminho.Name = "rodapeCaminho"
        Me.rodapeCaminho.Size = New System.Drawing.Size(26, 17)
        Me.rodapeCaminho.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(122, 17)
        Me.ToolStripStatusLabel1.Text = "Comentário Correcto:"
        '
        'rodapeComentarioCorrecto
        '
        Me.rodapeComentarioCorrecto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeComentarioCorrecto.Name = "rodapeComentarioCorrecto"
        Me.rodapeComentarioCorrecto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeComentarioCorrecto.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel2.Text = "Id_Cópia: "
        '
        'rodapeCodigoCopia
        '
        Me.rodapeCodigoCopia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCopia.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCopia.Name = "rodapeCodigoCopia"
        Me.rodapeCodigoCopia.Size = New System.Drawing.Size(45, 17)
        Me.rodapeCodigoCopia.Text = "Padrao"
        '
        'FgCopiaDeSeguranca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 583)
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FgCopiaDeSeguranca"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Cópia de segurança e Restauro"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.paginaCopia.ResumeLayout(False)
        Me.paginaCopia.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.paginaRestauro.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.paginaEstatistica.ResumeLayout(False)
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabela2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents selectorAddDescricao As System.Windows.Forms.CheckBox
    Friend WithEvents selectorPersonalizar As System.Windows.Forms.CheckBox
    Friend WithEvents fotoDoWinRar As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaCopia As System.Windows.Forms.TabPage
    Friend WithEvents paginaRestauro As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCaminho As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoEfectuarCopia As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents ListaDeImagens As System.Windows.Forms.ImageList
    Friend WithEvents botaoRestaurar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoBuscar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents textoDescricao As System.Windows.Forms.TextBox
    Friend WithEvents legendaDescricao As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeComentarioCorrecto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaValidacaoComentario As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents paginaEstatistica As System.Windows.Forms.TabPage
    Friend WithEvents textoDataUltimaReposicao As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoNumeroDeReposicoes As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoDescricaMotivoRestauro As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCopia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents selectorFecharNoFinal As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
