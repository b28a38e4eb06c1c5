<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalarioProcessa30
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSalarioProcessa30))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDespesaTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSaalarioLíquido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeINSS3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeINSS8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIRT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAumentos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalFuncionarios = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalActivos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalSuspensos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProcessamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAno = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoAdicionar = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoExcluirFuncionario = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoRecarregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResponderPedidosDeJustificaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.selectorEsconderInactivo = New System.Windows.Forms.CheckBox()
        Me.legendaTotalDespesa = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.legendaSalarioBase = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.legendaTotalInactivos = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.legendaTotalActivos = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.legndaTotalFuncionarios = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaTotalDescontos = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.legendaTotalAumentos = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.legendaTotalIRT = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.legendaTotalINSS8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.legendaTotalINSS3 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaTotalLiquido = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.legendaPedidos = New System.Windows.Forms.Label()
        Me.botaoSairSemGravar = New System.Windows.Forms.Button()
        Me.textoHistorico = New System.Windows.Forms.RichTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.comboAno = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comboMes = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListForBotoes = New System.Windows.Forms.ImageList(Me.components)
        Me.VerMétodoDeCálculoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.rodape4.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(905, 741)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(905, 715)
        Me.Panel3.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rodape3)
        Me.Panel5.Controls.Add(Me.rodape2)
        Me.Panel5.Controls.Add(Me.rodape1)
        Me.Panel5.Controls.Add(Me.rodape4)
        Me.Panel5.Controls.Add(Me.tabelaProdutos)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(602, 715)
        Me.Panel5.TabIndex = 1
        '
        'rodape3
        '
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel17, Me.rodapeDescontos, Me.ToolStripStatusLabel7, Me.rodapeDespesaTotal})
        Me.rodape3.Location = New System.Drawing.Point(0, 627)
        Me.rodape3.Name = "rodape3"
        Me.rodape3.Size = New System.Drawing.Size(602, 22)
        Me.rodape3.TabIndex = 115
        Me.rodape3.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel17.Text = "Descontos: "
        '
        'rodapeDescontos
        '
        Me.rodapeDescontos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontos.ForeColor = System.Drawing.Color.Red
        Me.rodapeDescontos.Name = "rodapeDescontos"
        Me.rodapeDescontos.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDescontos.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(83, 17)
        Me.ToolStripStatusLabel7.Text = "Despesa total: "
        '
        'rodapeDespesaTotal
        '
        Me.rodapeDespesaTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDespesaTotal.ForeColor = System.Drawing.Color.Red
        Me.rodapeDespesaTotal.Name = "rodapeDespesaTotal"
        Me.rodapeDespesaTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDespesaTotal.Text = "Vazio"
        '
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.rodapeSB, Me.ToolStripStatusLabel5, Me.rodapeSaalarioLíquido, Me.ToolStripStatusLabel9, Me.rodapeINSS3, Me.ToolStripStatusLabel11, Me.rodapeINSS8, Me.ToolStripStatusLabel13, Me.rodapeIRT, Me.ToolStripStatusLabel15, Me.rodapeAumentos})
        Me.rodape2.Location = New System.Drawing.Point(0, 649)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(602, 22)
        Me.rodape2.TabIndex = 114
        Me.rodape2.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel10.Text = "Base: "
        '
        'rodapeSB
        '
        Me.rodapeSB.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSB.ForeColor = System.Drawing.Color.Green
        Me.rodapeSB.Name = "rodapeSB"
        Me.rodapeSB.Size = New System.Drawing.Size(36, 17)
        Me.rodapeSB.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel5.Text = "S. Líq: "
        '
        'rodapeSaalarioLíquido
        '
        Me.rodapeSaalarioLíquido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSaalarioLíquido.ForeColor = System.Drawing.Color.Red
        Me.rodapeSaalarioLíquido.Name = "rodapeSaalarioLíquido"
        Me.rodapeSaalarioLíquido.Size = New System.Drawing.Size(36, 17)
        Me.rodapeSaalarioLíquido.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel9.Text = "INSS3: "
        '
        'rodapeINSS3
        '
        Me.rodapeINSS3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeINSS3.ForeColor = System.Drawing.Color.Blue
        Me.rodapeINSS3.Name = "rodapeINSS3"
        Me.rodapeINSS3.Size = New System.Drawing.Size(36, 17)
        Me.rodapeINSS3.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel11.Text = "INSS8: "
        '
        'rodapeINSS8
        '
        Me.rodapeINSS8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeINSS8.ForeColor = System.Drawing.Color.Green
        Me.rodapeINSS8.Name = "rodapeINSS8"
        Me.rodapeINSS8.Size = New System.Drawing.Size(36, 17)
        Me.rodapeINSS8.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel13.Text = "IRT: "
        '
        'rodapeIRT
        '
        Me.rodapeIRT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIRT.ForeColor = System.Drawing.Color.Green
        Me.rodapeIRT.Name = "rodapeIRT"
        Me.rodapeIRT.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIRT.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel15.Text = "Aumentos: "
        '
        'rodapeAumentos
        '
        Me.rodapeAumentos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeAumentos.ForeColor = System.Drawing.Color.Green
        Me.rodapeAumentos.Name = "rodapeAumentos"
        Me.rodapeAumentos.Size = New System.Drawing.Size(36, 17)
        Me.rodapeAumentos.Text = "Vazio"
        '
        'rodape1
        '
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeTotalFuncionarios, Me.ToolStripStatusLabel6, Me.rodapeTotalActivos, Me.ToolStripStatusLabel8, Me.rodapeTotalSuspensos})
        Me.rodape1.Location = New System.Drawing.Point(0, 671)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(602, 22)
        Me.rodape1.TabIndex = 113
        Me.rodape1.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel3.Text = "Total: "
        '
        'rodapeTotalFuncionarios
        '
        Me.rodapeTotalFuncionarios.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalFuncionarios.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalFuncionarios.Name = "rodapeTotalFuncionarios"
        Me.rodapeTotalFuncionarios.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTotalFuncionarios.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel6.Text = "Activos: "
        '
        'rodapeTotalActivos
        '
        Me.rodapeTotalActivos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalActivos.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalActivos.Name = "rodapeTotalActivos"
        Me.rodapeTotalActivos.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTotalActivos.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel8.Text = "Suspensos: "
        '
        'rodapeTotalSuspensos
        '
        Me.rodapeTotalSuspensos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalSuspensos.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalSuspensos.Name = "rodapeTotalSuspensos"
        Me.rodapeTotalSuspensos.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTotalSuspensos.Text = "Vazio"
        '
        'rodape4
        '
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoProcessamento, Me.ToolStripStatusLabel2, Me.rodapeAno, Me.ToolStripStatusLabel4, Me.rodapeCodigoMes})
        Me.rodape4.Location = New System.Drawing.Point(0, 693)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(602, 22)
        Me.rodape4.TabIndex = 112
        Me.rodape4.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel1.Text = "IdProc: "
        '
        'rodapeCodigoProcessamento
        '
        Me.rodapeCodigoProcessamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoProcessamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoProcessamento.Name = "rodapeCodigoProcessamento"
        Me.rodapeCodigoProcessamento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoProcessamento.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel2.Text = "Ano: "
        '
        'rodapeAno
        '
        Me.rodapeAno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeAno.ForeColor = System.Drawing.Color.Blue
        Me.rodapeAno.Name = "rodapeAno"
        Me.rodapeAno.Size = New System.Drawing.Size(36, 17)
        Me.rodapeAno.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel4.Text = "Mês: "
        '
        'rodapeCodigoMes
        '
        Me.rodapeCodigoMes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMes.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoMes.Name = "rodapeCodigoMes"
        Me.rodapeCodigoMes.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoMes.Text = "Vazio"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.White
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.tabelaProdutos.ColumnHeadersHeight = 22
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column11, Me.Column13, Me.Column12, Me.Column1, Me.Column2, Me.Column3})
        Me.tabelaProdutos.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle3
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(602, 715)
        Me.tabelaProdutos.TabIndex = 111
        '
        'Column9
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 50
        '
        'Column10
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column10.HeaderText = "ID"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 60
        '
        'Column11
        '
        Me.Column11.HeaderText = "NOME DO FUNCIONÁRIO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 300
        '
        'Column13
        '
        Me.Column13.HeaderText = "FUNÇÃO"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 140
        '
        'Column12
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column12.HeaderText = "S. LÍQUIDO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 160
        '
        'Column1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1.HeaderText = "ESTADO"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "IdFunc"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.HeaderText = "Excluido"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAdicionar, Me.botaoExcluirFuncionario, Me.opcaoRecarregar, Me.ResponderPedidosDeJustificaçãoToolStripMenuItem, Me.VerMétodoDeCálculoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(354, 176)
        '
        'opcaoAdicionar
        '
        Me.opcaoAdicionar.Image = CType(resources.GetObject("opcaoAdicionar.Image"), System.Drawing.Image)
        Me.opcaoAdicionar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoAdicionar.Name = "opcaoAdicionar"
        Me.opcaoAdicionar.Size = New System.Drawing.Size(353, 30)
        Me.opcaoAdicionar.Text = "Ver título de vencimento"
        '
        'botaoExcluirFuncionario
        '
        Me.botaoExcluirFuncionario.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoExcluirFuncionario.Name = "botaoExcluirFuncionario"
        Me.botaoExcluirFuncionario.Size = New System.Drawing.Size(353, 30)
        Me.botaoExcluirFuncionario.Text = "Excluir da folha"
        '
        'opcaoRecarregar
        '
        Me.opcaoRecarregar.Image = CType(resources.GetObject("opcaoRecarregar.Image"), System.Drawing.Image)
        Me.opcaoRecarregar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoRecarregar.Name = "opcaoRecarregar"
        Me.opcaoRecarregar.Size = New System.Drawing.Size(353, 30)
        Me.opcaoRecarregar.Text = "Recarregar Tabela"
        '
        'ResponderPedidosDeJustificaçãoToolStripMenuItem
        '
        Me.ResponderPedidosDeJustificaçãoToolStripMenuItem.Name = "ResponderPedidosDeJustificaçãoToolStripMenuItem"
        Me.ResponderPedidosDeJustificaçãoToolStripMenuItem.Size = New System.Drawing.Size(353, 30)
        Me.ResponderPedidosDeJustificaçãoToolStripMenuItem.Text = "Responder Pedidos de justificação"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(602, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(303, 715)
        Me.Panel4.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.selectorEsconderInactivo)
        Me.GroupBox1.Controls.Add(Me.legendaTotalDespesa)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.legendaSalarioBase)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.legendaTotalInactivos)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.legendaTotalActivos)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.legndaTotalFuncionarios)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.legendaTotalDescontos)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.legendaTotalAumentos)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.legendaTotalIRT)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.legendaTotalINSS8)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.legendaTotalINSS3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.legendaTotalLiquido)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 382)
        Me.GroupBox1.TabIndex = 62
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "QUadro estatístico"
        '
        'selectorEsconderInactivo
        '
        Me.selectorEsconderInactivo.AutoSize = True
        Me.selectorEsconderInactivo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorEsconderInactivo.Location = New System.Drawing.Point(12, 345)
        Me.selectorEsconderInactivo.Name = "selectorEsconderInactivo"
        Me.selectorEsconderInactivo.Size = New System.Drawing.Size(187, 20)
        Me.selectorEsconderInactivo.TabIndex = 86
        Me.selectorEsconderInactivo.Text = "Ocultar funcionários inactivos"
        Me.selectorEsconderInactivo.UseVisualStyleBackColor = True
        '
        'legendaTotalDespesa
        '
        Me.legendaTotalDespesa.BackColor = System.Drawing.Color.White
        Me.legendaTotalDespesa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalDespesa.ForeColor = System.Drawing.Color.Red
        Me.legendaTotalDespesa.Location = New System.Drawing.Point(157, 211)
        Me.legendaTotalDespesa.Name = "legendaTotalDespesa"
        Me.legendaTotalDespesa.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalDespesa.TabIndex = 85
        Me.legendaTotalDespesa.Text = "---"
        Me.legendaTotalDespesa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 211)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(145, 23)
        Me.Label16.TabIndex = 84
        Me.Label16.Text = "DESPESA TOTAL:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaSalarioBase
        '
        Me.legendaSalarioBase.BackColor = System.Drawing.Color.White
        Me.legendaSalarioBase.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaSalarioBase.ForeColor = System.Drawing.Color.Red
        Me.legendaSalarioBase.Location = New System.Drawing.Point(157, 18)
        Me.legendaSalarioBase.Name = "legendaSalarioBase"
        Me.legendaSalarioBase.Size = New System.Drawing.Size(136, 23)
        Me.legendaSalarioBase.TabIndex = 83
        Me.legendaSalarioBase.Text = "---"
        Me.legendaSalarioBase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(7, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 23)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "SALÁRIO BASE:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalInactivos
        '
        Me.legendaTotalInactivos.BackColor = System.Drawing.Color.White
        Me.legendaTotalInactivos.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalInactivos.ForeColor = System.Drawing.Color.Red
        Me.legendaTotalInactivos.Location = New System.Drawing.Point(159, 277)
        Me.legendaTotalInactivos.Name = "legendaTotalInactivos"
        Me.legendaTotalInactivos.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalInactivos.TabIndex = 81
        Me.legendaTotalInactivos.Text = "---"
        Me.legendaTotalInactivos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(9, 277)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 23)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "FUNC. INACTIVOS:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalActivos
        '
        Me.legendaTotalActivos.BackColor = System.Drawing.Color.White
        Me.legendaTotalActivos.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalActivos.ForeColor = System.Drawing.Color.Blue
        Me.legendaTotalActivos.Location = New System.Drawing.Point(159, 249)
        Me.legendaTotalActivos.Name = "legendaTotalActivos"
        Me.legendaTotalActivos.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalActivos.TabIndex = 79
        Me.legendaTotalActivos.Text = "---"
        Me.legendaTotalActivos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 249)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 23)
        Me.Label13.TabIndex = 78
        Me.Label13.Text = "FUNC. ACTIVOS:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legndaTotalFuncionarios
        '
        Me.legndaTotalFuncionarios.BackColor = System.Drawing.Color.White
        Me.legndaTotalFuncionarios.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legndaTotalFuncionarios.Location = New System.Drawing.Point(159, 304)
        Me.legndaTotalFuncionarios.Name = "legndaTotalFuncionarios"
        Me.legndaTotalFuncionarios.Size = New System.Drawing.Size(136, 23)
        Me.legndaTotalFuncionarios.TabIndex = 77
        Me.legndaTotalFuncionarios.Text = "---"
        Me.legndaTotalFuncionarios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 304)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 23)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "TOTA FUNCIONÁRIOS:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalDescontos
        '
        Me.legendaTotalDescontos.BackColor = System.Drawing.Color.White
        Me.legendaTotalDescontos.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalDescontos.Location = New System.Drawing.Point(157, 155)
        Me.legendaTotalDescontos.Name = "legendaTotalDescontos"
        Me.legendaTotalDescontos.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalDescontos.TabIndex = 75
        Me.legendaTotalDescontos.Text = "---"
        Me.legendaTotalDescontos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 155)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 23)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "DESCONTOS:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalAumentos
        '
        Me.legendaTotalAumentos.BackColor = System.Drawing.Color.White
        Me.legendaTotalAumentos.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalAumentos.Location = New System.Drawing.Point(157, 127)
        Me.legendaTotalAumentos.Name = "legendaTotalAumentos"
        Me.legendaTotalAumentos.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalAumentos.TabIndex = 73
        Me.legendaTotalAumentos.Text = "---"
        Me.legendaTotalAumentos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 127)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(145, 23)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "AUMENTOS:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalIRT
        '
        Me.legendaTotalIRT.BackColor = System.Drawing.Color.White
        Me.legendaTotalIRT.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalIRT.Location = New System.Drawing.Point(157, 100)
        Me.legendaTotalIRT.Name = "legendaTotalIRT"
        Me.legendaTotalIRT.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalIRT.TabIndex = 71
        Me.legendaTotalIRT.Text = "---"
        Me.legendaTotalIRT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 23)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "IRT:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalINSS8
        '
        Me.legendaTotalINSS8.BackColor = System.Drawing.Color.White
        Me.legendaTotalINSS8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalINSS8.Location = New System.Drawing.Point(157, 73)
        Me.legendaTotalINSS8.Name = "legendaTotalINSS8"
        Me.legendaTotalINSS8.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalINSS8.TabIndex = 69
        Me.legendaTotalINSS8.Text = "---"
        Me.legendaTotalINSS8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 23)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "INSS (8%):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalINSS3
        '
        Me.legendaTotalINSS3.BackColor = System.Drawing.Color.White
        Me.legendaTotalINSS3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalINSS3.Location = New System.Drawing.Point(157, 45)
        Me.legendaTotalINSS3.Name = "legendaTotalINSS3"
        Me.legendaTotalINSS3.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalINSS3.TabIndex = 67
        Me.legendaTotalINSS3.Text = "---"
        Me.legendaTotalINSS3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 23)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "INSS (3%):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalLiquido
        '
        Me.legendaTotalLiquido.BackColor = System.Drawing.Color.White
        Me.legendaTotalLiquido.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalLiquido.ForeColor = System.Drawing.Color.Red
        Me.legendaTotalLiquido.Location = New System.Drawing.Point(157, 183)
        Me.legendaTotalLiquido.Name = "legendaTotalLiquido"
        Me.legendaTotalLiquido.Size = New System.Drawing.Size(136, 23)
        Me.legendaTotalLiquido.TabIndex = 65
        Me.legendaTotalLiquido.Text = "---"
        Me.legendaTotalLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 23)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "SALÁRIO LÍQUIDO:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.legendaPedidos)
        Me.Panel6.Controls.Add(Me.botaoSairSemGravar)
        Me.Panel6.Controls.Add(Me.textoHistorico)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.TextBox1)
        Me.Panel6.Controls.Add(Me.comboAno)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.comboMes)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.botaoNovo)
        Me.Panel6.Controls.Add(Me.botaoCancelar)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 382)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(303, 333)
        Me.Panel6.TabIndex = 61
        '
        'legendaPedidos
        '
        Me.legendaPedidos.BackColor = System.Drawing.Color.Red
        Me.legendaPedidos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaPedidos.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPedidos.ForeColor = System.Drawing.Color.White
        Me.legendaPedidos.Location = New System.Drawing.Point(0, 267)
        Me.legendaPedidos.Name = "legendaPedidos"
        Me.legendaPedidos.Size = New System.Drawing.Size(303, 66)
        Me.legendaPedidos.TabIndex = 68
        Me.legendaPedidos.Text = "EXISTEM JUSTIFICAÇÃO DE FALTAS POR RESPONDER"
        Me.legendaPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoSairSemGravar
        '
        Me.botaoSairSemGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSairSemGravar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSairSemGravar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSairSemGravar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSairSemGravar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSairSemGravar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoSairSemGravar.Image = CType(resources.GetObject("botaoSairSemGravar.Image"), System.Drawing.Image)
        Me.botaoSairSemGravar.Location = New System.Drawing.Point(12, 225)
        Me.botaoSairSemGravar.Name = "botaoSairSemGravar"
        Me.botaoSairSemGravar.Size = New System.Drawing.Size(157, 33)
        Me.botaoSairSemGravar.TabIndex = 66
        Me.botaoSairSemGravar.Text = "Sair sem gravar"
        Me.botaoSairSemGravar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSairSemGravar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSairSemGravar.UseVisualStyleBackColor = True
        Me.botaoSairSemGravar.Visible = False
        '
        'textoHistorico
        '
        Me.textoHistorico.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHistorico.Location = New System.Drawing.Point(4, 136)
        Me.textoHistorico.MaxLength = 56
        Me.textoHistorico.Name = "textoHistorico"
        Me.textoHistorico.Size = New System.Drawing.Size(289, 43)
        Me.textoHistorico.TabIndex = 65
        Me.textoHistorico.Text = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(337, 20)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Descrição"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(4, 80)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(289, 23)
        Me.TextBox1.TabIndex = 59
        '
        'comboAno
        '
        Me.comboAno.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAno.FormattingEnabled = True
        Me.comboAno.Location = New System.Drawing.Point(4, 25)
        Me.comboAno.Name = "comboAno"
        Me.comboAno.Size = New System.Drawing.Size(124, 25)
        Me.comboAno.TabIndex = 58
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 17)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Ano económico:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboMes
        '
        Me.comboMes.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMes.FormattingEnabled = True
        Me.comboMes.Items.AddRange(New Object() {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"})
        Me.comboMes.Location = New System.Drawing.Point(147, 25)
        Me.comboMes.Name = "comboMes"
        Me.comboMes.Size = New System.Drawing.Size(146, 25)
        Me.comboMes.TabIndex = 56
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(147, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 17)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Mês:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(289, 22)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Comentário (até 56 dígitos)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoNovo
        '
        Me.botaoNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoNovo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoNovo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoNovo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoNovo.Image = CType(resources.GetObject("botaoNovo.Image"), System.Drawing.Image)
        Me.botaoNovo.Location = New System.Drawing.Point(162, 186)
        Me.botaoNovo.Name = "botaoNovo"
        Me.botaoNovo.Size = New System.Drawing.Size(100, 33)
        Me.botaoNovo.TabIndex = 53
        Me.botaoNovo.Text = "Gravar"
        Me.botaoNovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoNovo.UseVisualStyleBackColor = True
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoCancelar.Image = CType(resources.GetObject("botaoCancelar.Image"), System.Drawing.Image)
        Me.botaoCancelar.Location = New System.Drawing.Point(12, 185)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(116, 33)
        Me.botaoCancelar.TabIndex = 54
        Me.botaoCancelar.Text = "Anular"
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(905, 26)
        Me.Panel2.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(905, 26)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "PAINEL DE PROCESSAMENTO DE SALÁRIOS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Excluir24.png")
        Me.ImageList1.Images.SetKeyName(1, "AddB24.png")
        '
        'ImageListForBotoes
        '
        Me.ImageListForBotoes.ImageStream = CType(resources.GetObject("ImageListForBotoes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListForBotoes.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListForBotoes.Images.SetKeyName(0, "AddB32.png")
        Me.ImageListForBotoes.Images.SetKeyName(1, "EditarB32.png")
        Me.ImageListForBotoes.Images.SetKeyName(2, "ReciclagemB32.png")
        '
        'VerMétodoDeCálculoToolStripMenuItem
        '
        Me.VerMétodoDeCálculoToolStripMenuItem.Name = "VerMétodoDeCálculoToolStripMenuItem"
        Me.VerMétodoDeCálculoToolStripMenuItem.Size = New System.Drawing.Size(353, 30)
        Me.VerMétodoDeCálculoToolStripMenuItem.Text = "Ver método de cálculo"
        '
        'FrmSalarioProcessa30
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(905, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSalarioProcessa30"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SIGENTA/Menu Produtos [Estamos no modo SImplificado]"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoNovo As System.Windows.Forms.Button
    Friend WithEvents tabelaProdutos As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents opcaoAdicionar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoRecarregar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageListForBotoes As System.Windows.Forms.ImageList
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProcessamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAno As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalFuncionarios As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalActivos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalSuspensos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSaalarioLíquido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeINSS3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeINSS8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIRT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAumentos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSB As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comboMes As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents comboAno As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDespesaTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaTotalDespesa As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents legendaSalarioBase As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalInactivos As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalActivos As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents legndaTotalFuncionarios As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalDescontos As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalAumentos As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalIRT As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalINSS8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalINSS3 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalLiquido As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoExcluirFuncionario As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selectorEsconderInactivo As System.Windows.Forms.CheckBox
    Friend WithEvents textoHistorico As System.Windows.Forms.RichTextBox
    Public WithEvents botaoSairSemGravar As System.Windows.Forms.Button
    Public WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents legendaPedidos As System.Windows.Forms.Label
    Friend WithEvents ResponderPedidosDeJustificaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerMétodoDeCálculoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
