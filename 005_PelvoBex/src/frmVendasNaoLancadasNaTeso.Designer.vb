<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVendasNaoLancadasNaTeso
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVendasNaoLancadasNaTeso))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelCentro = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaixaAberta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSoLancar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixaIndividual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorInicial = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorFinal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEmAtrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixaGeral = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabela2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoLancarTudo = New System.Windows.Forms.ToolStripMenuItem()
        Me.RECARREGARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelRodape = New System.Windows.Forms.Panel()
        Me.legendaValidaValores = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.legendaValorFacturadoCaixa2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.legendaValorFinalCaixa = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.legendaValorInicialCaixa = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoValorInformado = New System.Windows.Forms.TextBox()
        Me.selectorFecharApp = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoLancarPS = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rodapeLegendaEstado = New System.Windows.Forms.Label()
        Me.legendaTotal = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.legendaCaixa = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaBanco = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaCliente = New System.Windows.Forms.Label()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.legendaData = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.selectorMostrarRelatorio = New System.Windows.Forms.CheckBox()
        Me.panelGeral.SuspendLayout()
        Me.panelCentro.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Rodape1.SuspendLayout()
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelRodape.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panelTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelGeral
        '
        Me.panelGeral.BackColor = System.Drawing.Color.White
        Me.panelGeral.Controls.Add(Me.panelCentro)
        Me.panelGeral.Controls.Add(Me.panelRodape)
        Me.panelGeral.Controls.Add(Me.panelTopo)
        Me.panelGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGeral.Location = New System.Drawing.Point(0, 0)
        Me.panelGeral.Name = "panelGeral"
        Me.panelGeral.Size = New System.Drawing.Size(716, 570)
        Me.panelGeral.TabIndex = 0
        '
        'panelCentro
        '
        Me.panelCentro.Controls.Add(Me.StatusStrip1)
        Me.panelCentro.Controls.Add(Me.Rodape1)
        Me.panelCentro.Controls.Add(Me.tabela2)
        Me.panelCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCentro.Location = New System.Drawing.Point(0, 26)
        Me.panelCentro.Name = "panelCentro"
        Me.panelCentro.Size = New System.Drawing.Size(716, 132)
        Me.panelCentro.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel12, Me.rodapeCaixaAberta, Me.ToolStripStatusLabel13, Me.rodapeSoLancar, Me.ToolStripStatusLabel14, Me.rodapeActividade})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 88)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(716, 22)
        Me.StatusStrip1.TabIndex = 67
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel12.Text = "Esta aberta: "
        '
        'rodapeCaixaAberta
        '
        Me.rodapeCaixaAberta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeCaixaAberta.Name = "rodapeCaixaAberta"
        Me.rodapeCaixaAberta.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCaixaAberta.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(66, 17)
        Me.ToolStripStatusLabel13.Text = "Só Lançar: "
        '
        'rodapeSoLancar
        '
        Me.rodapeSoLancar.Name = "rodapeSoLancar"
        Me.rodapeSoLancar.Size = New System.Drawing.Size(34, 17)
        Me.rodapeSoLancar.Text = "False"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripStatusLabel14.Text = "Actividade: "
        '
        'rodapeActividade
        '
        Me.rodapeActividade.Name = "rodapeActividade"
        Me.rodapeActividade.Size = New System.Drawing.Size(36, 17)
        Me.rodapeActividade.Text = "Vazio"
        '
        'Rodape1
        '
        Me.Rodape1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeDataCaixa, Me.ToolStripStatusLabel1, Me.rodapeCodigoCaixaIndividual, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.rodapeTotal, Me.ToolStripStatusLabel6, Me.rodapeCaixa, Me.ToolStripStatusLabel8, Me.rodapeBanco, Me.ToolStripStatusLabel10, Me.rodapeCliente, Me.ToolStripStatusLabel5, Me.rodapeValorInicial, Me.ToolStripStatusLabel7, Me.rodapeValorFinal, Me.ToolStripStatusLabel9, Me.rodapeEmAtrazo, Me.ToolStripStatusLabel11, Me.rodapeCodigoCaixaGeral})
        Me.Rodape1.Location = New System.Drawing.Point(0, 110)
        Me.Rodape1.Name = "Rodape1"
        Me.Rodape1.Size = New System.Drawing.Size(716, 22)
        Me.Rodape1.TabIndex = 66
        Me.Rodape1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel2.Text = "Data: "
        '
        'rodapeDataCaixa
        '
        Me.rodapeDataCaixa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeDataCaixa.Name = "rodapeDataCaixa"
        Me.rodapeDataCaixa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDataCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel1.Text = "IdCaixa: "
        '
        'rodapeCodigoCaixaIndividual
        '
        Me.rodapeCodigoCaixaIndividual.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCaixaIndividual.Name = "rodapeCodigoCaixaIndividual"
        Me.rodapeCodigoCaixaIndividual.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCaixaIndividual.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel3.Text = "======="
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel4.Text = "Facturação: "
        '
        'rodapeTotal
        '
        Me.rodapeTotal.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotal.Name = "rodapeTotal"
        Me.rodapeTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel6.Text = " Caixa: "
        '
        'rodapeCaixa
        '
        Me.rodapeCaixa.ForeColor = System.Drawing.Color.Red
        Me.rodapeCaixa.Name = "rodapeCaixa"
        Me.rodapeCaixa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel8.Text = " Banco: "
        '
        'rodapeBanco
        '
        Me.rodapeBanco.ForeColor = System.Drawing.Color.Blue
        Me.rodapeBanco.Name = "rodapeBanco"
        Me.rodapeBanco.Size = New System.Drawing.Size(36, 17)
        Me.rodapeBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel10.Text = " Prazo: "
        '
        'rodapeCliente
        '
        Me.rodapeCliente.ForeColor = System.Drawing.Color.Green
        Me.rodapeCliente.Name = "rodapeCliente"
        Me.rodapeCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel5.Text = "V. Inicial:"
        '
        'rodapeValorInicial
        '
        Me.rodapeValorInicial.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorInicial.Name = "rodapeValorInicial"
        Me.rodapeValorInicial.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValorInicial.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel7.Text = "V. Final: "
        '
        'rodapeValorFinal
        '
        Me.rodapeValorFinal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorFinal.Name = "rodapeValorFinal"
        Me.rodapeValorFinal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValorFinal.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel9.Text = "Em atrazo: "
        '
        'rodapeEmAtrazo
        '
        Me.rodapeEmAtrazo.Name = "rodapeEmAtrazo"
        Me.rodapeEmAtrazo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEmAtrazo.Text = "False"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(83, 15)
        Me.ToolStripStatusLabel11.Text = "IdCaixaGeral: "
        '
        'rodapeCodigoCaixaGeral
        '
        Me.rodapeCodigoCaixaGeral.Name = "rodapeCodigoCaixaGeral"
        Me.rodapeCodigoCaixaGeral.Size = New System.Drawing.Size(36, 15)
        Me.rodapeCodigoCaixaGeral.Text = "Vazio"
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabela2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.tabela2.ColumnHeadersHeight = 20
        Me.tabela2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column11, Me.Column10, Me.Column5, Me.Column7, Me.Column6, Me.Column8, Me.Column9, Me.Column12, Me.Column13})
        Me.tabela2.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabela2.DefaultCellStyle = DataGridViewCellStyle2
        Me.tabela2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabela2.DoubleBuffered = True
        Me.tabela2.EnableHeadersVisualStyles = False
        Me.tabela2.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.tabela2.HeaderForeColor = System.Drawing.Color.White
        Me.tabela2.Location = New System.Drawing.Point(0, 0)
        Me.tabela2.Name = "tabela2"
        Me.tabela2.ReadOnly = True
        Me.tabela2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabela2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.tabela2.RowHeadersVisible = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabela2.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.tabela2.RowTemplate.Height = 24
        Me.tabela2.Size = New System.Drawing.Size(716, 132)
        Me.tabela2.TabIndex = 65
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoLancarTudo, Me.RECARREGARToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(266, 52)
        '
        'opcaoLancarTudo
        '
        Me.opcaoLancarTudo.Name = "opcaoLancarTudo"
        Me.opcaoLancarTudo.Size = New System.Drawing.Size(265, 24)
        Me.opcaoLancarTudo.Text = "Lançar todas actividades"
        '
        'RECARREGARToolStripMenuItem
        '
        Me.RECARREGARToolStripMenuItem.Name = "RECARREGARToolStripMenuItem"
        Me.RECARREGARToolStripMenuItem.Size = New System.Drawing.Size(265, 24)
        Me.RECARREGARToolStripMenuItem.Text = "Recarregar"
        '
        'panelRodape
        '
        Me.panelRodape.BackColor = System.Drawing.Color.Transparent
        Me.panelRodape.Controls.Add(Me.selectorMostrarRelatorio)
        Me.panelRodape.Controls.Add(Me.legendaValidaValores)
        Me.panelRodape.Controls.Add(Me.GroupBox2)
        Me.panelRodape.Controls.Add(Me.selectorFecharApp)
        Me.panelRodape.Controls.Add(Me.Button1)
        Me.panelRodape.Controls.Add(Me.botaoLancarPS)
        Me.panelRodape.Controls.Add(Me.GroupBox1)
        Me.panelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRodape.Location = New System.Drawing.Point(0, 158)
        Me.panelRodape.Name = "panelRodape"
        Me.panelRodape.Size = New System.Drawing.Size(716, 412)
        Me.panelRodape.TabIndex = 0
        '
        'legendaValidaValores
        '
        Me.legendaValidaValores.BackColor = System.Drawing.Color.Red
        Me.legendaValidaValores.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaValidaValores.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaValores.ForeColor = System.Drawing.Color.Black
        Me.legendaValidaValores.Location = New System.Drawing.Point(0, 379)
        Me.legendaValidaValores.Name = "legendaValidaValores"
        Me.legendaValidaValores.Size = New System.Drawing.Size(716, 33)
        Me.legendaValidaValores.TabIndex = 77
        Me.legendaValidaValores.Text = "Analizando os dados"
        Me.legendaValidaValores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.legendaValorFacturadoCaixa2)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.legendaValorFinalCaixa)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.legendaValorInicialCaixa)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.textoValorInformado)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(67, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(578, 161)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Quanto há na caixa agora?"
        '
        'legendaValorFacturadoCaixa2
        '
        Me.legendaValorFacturadoCaixa2.BackColor = System.Drawing.Color.White
        Me.legendaValorFacturadoCaixa2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorFacturadoCaixa2.ForeColor = System.Drawing.Color.Green
        Me.legendaValorFacturadoCaixa2.Location = New System.Drawing.Point(274, 95)
        Me.legendaValorFacturadoCaixa2.Name = "legendaValorFacturadoCaixa2"
        Me.legendaValorFacturadoCaixa2.Size = New System.Drawing.Size(299, 27)
        Me.legendaValorFacturadoCaixa2.TabIndex = 81
        Me.legendaValorFacturadoCaixa2.Text = "Vazio"
        Me.legendaValorFacturadoCaixa2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(5, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(263, 27)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "VALOR FACTURADO NA CAIXA:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaValorFinalCaixa
        '
        Me.legendaValorFinalCaixa.BackColor = System.Drawing.Color.White
        Me.legendaValorFinalCaixa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorFinalCaixa.ForeColor = System.Drawing.Color.Blue
        Me.legendaValorFinalCaixa.Location = New System.Drawing.Point(274, 128)
        Me.legendaValorFinalCaixa.Name = "legendaValorFinalCaixa"
        Me.legendaValorFinalCaixa.Size = New System.Drawing.Size(299, 26)
        Me.legendaValorFinalCaixa.TabIndex = 79
        Me.legendaValorFinalCaixa.Text = "Vazio"
        Me.legendaValorFinalCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(5, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(263, 26)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "VALOR FINAL NA CAIXA:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaValorInicialCaixa
        '
        Me.legendaValorInicialCaixa.BackColor = System.Drawing.Color.White
        Me.legendaValorInicialCaixa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorInicialCaixa.Location = New System.Drawing.Point(274, 63)
        Me.legendaValorInicialCaixa.Name = "legendaValorInicialCaixa"
        Me.legendaValorInicialCaixa.Size = New System.Drawing.Size(299, 27)
        Me.legendaValorInicialCaixa.TabIndex = 77
        Me.legendaValorInicialCaixa.Text = "Vazio"
        Me.legendaValorInicialCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(263, 27)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "VALOR INICIAL NA CAIXA:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoValorInformado
        '
        Me.textoValorInformado.BackColor = System.Drawing.SystemColors.Info
        Me.textoValorInformado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoValorInformado.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorInformado.Location = New System.Drawing.Point(3, 19)
        Me.textoValorInformado.Name = "textoValorInformado"
        Me.textoValorInformado.Size = New System.Drawing.Size(572, 37)
        Me.textoValorInformado.TabIndex = 0
        Me.textoValorInformado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'selectorFecharApp
        '
        Me.selectorFecharApp.AutoSize = True
        Me.selectorFecharApp.Checked = True
        Me.selectorFecharApp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selectorFecharApp.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorFecharApp.Location = New System.Drawing.Point(4, 330)
        Me.selectorFecharApp.Name = "selectorFecharApp"
        Me.selectorFecharApp.Size = New System.Drawing.Size(85, 17)
        Me.selectorFecharApp.TabIndex = 70
        Me.selectorFecharApp.Text = "Fechar o App"
        Me.selectorFecharApp.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(217, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 36)
        Me.Button1.TabIndex = 69
        Me.Button1.Text = "CANCELAR"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'botaoLancarPS
        '
        Me.botaoLancarPS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoLancarPS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoLancarPS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoLancarPS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoLancarPS.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoLancarPS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoLancarPS.Image = CType(resources.GetObject("botaoLancarPS.Image"), System.Drawing.Image)
        Me.botaoLancarPS.Location = New System.Drawing.Point(359, 328)
        Me.botaoLancarPS.Name = "botaoLancarPS"
        Me.botaoLancarPS.Size = New System.Drawing.Size(141, 36)
        Me.botaoLancarPS.TabIndex = 68
        Me.botaoLancarPS.Text = "CONFIRMAR"
        Me.botaoLancarPS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoLancarPS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoLancarPS.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rodapeLegendaEstado)
        Me.GroupBox1.Controls.Add(Me.legendaTotal)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.legendaCaixa)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.legendaBanco)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.legendaCliente)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(67, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(578, 133)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Descrição do montante"
        '
        'rodapeLegendaEstado
        '
        Me.rodapeLegendaEstado.BackColor = System.Drawing.Color.White
        Me.rodapeLegendaEstado.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.rodapeLegendaEstado.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeLegendaEstado.ForeColor = System.Drawing.Color.Green
        Me.rodapeLegendaEstado.Location = New System.Drawing.Point(3, 113)
        Me.rodapeLegendaEstado.Name = "rodapeLegendaEstado"
        Me.rodapeLegendaEstado.Size = New System.Drawing.Size(572, 17)
        Me.rodapeLegendaEstado.TabIndex = 76
        Me.rodapeLegendaEstado.Text = "Estado da caixa"
        Me.rodapeLegendaEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaTotal
        '
        Me.legendaTotal.BackColor = System.Drawing.Color.Transparent
        Me.legendaTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotal.ForeColor = System.Drawing.Color.Green
        Me.legendaTotal.Location = New System.Drawing.Point(262, 90)
        Me.legendaTotal.Name = "legendaTotal"
        Me.legendaTotal.Size = New System.Drawing.Size(310, 19)
        Me.legendaTotal.TabIndex = 8
        Me.legendaTotal.Text = "Vazio"
        Me.legendaTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(252, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Valor facturado na Caixa(45):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaCaixa
        '
        Me.legendaCaixa.BackColor = System.Drawing.Color.Transparent
        Me.legendaCaixa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCaixa.Location = New System.Drawing.Point(262, 20)
        Me.legendaCaixa.Name = "legendaCaixa"
        Me.legendaCaixa.Size = New System.Drawing.Size(310, 19)
        Me.legendaCaixa.TabIndex = 2
        Me.legendaCaixa.Text = "Vazio"
        Me.legendaCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(252, 19)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Valor facturado no Banco (43):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaBanco
        '
        Me.legendaBanco.BackColor = System.Drawing.Color.Transparent
        Me.legendaBanco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaBanco.Location = New System.Drawing.Point(262, 43)
        Me.legendaBanco.Name = "legendaBanco"
        Me.legendaBanco.Size = New System.Drawing.Size(310, 19)
        Me.legendaBanco.TabIndex = 4
        Me.legendaBanco.Text = "Vazio"
        Me.legendaBanco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(252, 19)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Valor em dívida (32):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(6, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(252, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "TOTAL FACTURADO HOJE:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaCliente
        '
        Me.legendaCliente.BackColor = System.Drawing.Color.Transparent
        Me.legendaCliente.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCliente.Location = New System.Drawing.Point(262, 67)
        Me.legendaCliente.Name = "legendaCliente"
        Me.legendaCliente.Size = New System.Drawing.Size(310, 19)
        Me.legendaCliente.TabIndex = 6
        Me.legendaCliente.Text = "Vazio"
        Me.legendaCliente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panelTopo
        '
        Me.panelTopo.Controls.Add(Me.legendaData)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(716, 26)
        Me.panelTopo.TabIndex = 1
        '
        'legendaData
        '
        Me.legendaData.BackColor = System.Drawing.Color.White
        Me.legendaData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaData.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaData.ForeColor = System.Drawing.Color.Black
        Me.legendaData.Location = New System.Drawing.Point(0, 0)
        Me.legendaData.Name = "legendaData"
        Me.legendaData.Size = New System.Drawing.Size(716, 26)
        Me.legendaData.TabIndex = 77
        Me.legendaData.Text = "Vazio"
        Me.legendaData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Column1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.HeaderText = "Id_Act"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 120
        '
        'Column3
        '
        Me.Column3.HeaderText = "DESCRIÇÃO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 250
        '
        'Column4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column4.HeaderText = "QTD"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 60
        '
        'Column11
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column11.HeaderText = "Lanç"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 50
        '
        'Column10
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column10.HeaderText = "N/Lanç"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 70
        '
        'Column5
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column5.HeaderText = "VALOR"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 150
        '
        'Column7
        '
        Me.Column7.HeaderText = "LANÇAR"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column7.Width = 120
        '
        'Column6
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column6.HeaderText = "Caixa"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        Me.Column6.Width = 80
        '
        'Column8
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column8.HeaderText = "Banco"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        Me.Column8.Width = 80
        '
        'Column9
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column9.HeaderText = "À Prazo"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        Me.Column9.Width = 80
        '
        'Column12
        '
        Me.Column12.HeaderText = "TotalPorLancar"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Visible = False
        '
        'Column13
        '
        Me.Column13.HeaderText = "ValorPorLancar"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Visible = False
        '
        'selectorMostrarRelatorio
        '
        Me.selectorMostrarRelatorio.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarRelatorio.Location = New System.Drawing.Point(4, 357)
        Me.selectorMostrarRelatorio.Name = "selectorMostrarRelatorio"
        Me.selectorMostrarRelatorio.Size = New System.Drawing.Size(114, 17)
        Me.selectorMostrarRelatorio.TabIndex = 78
        Me.selectorMostrarRelatorio.Text = "Mostrar relatório"
        Me.selectorMostrarRelatorio.UseVisualStyleBackColor = True
        '
        'frmVendasNaoLancadasNaTeso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelGeral)
        Me.Name = "frmVendasNaoLancadasNaTeso"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Verificação de caixas"
        Me.panelGeral.ResumeLayout(False)
        Me.panelCentro.ResumeLayout(False)
        Me.panelCentro.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Rodape1.ResumeLayout(False)
        Me.Rodape1.PerformLayout()
        CType(Me.tabela2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelRodape.ResumeLayout(False)
        Me.panelRodape.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.panelTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelGeral As System.Windows.Forms.Panel
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents panelRodape As System.Windows.Forms.Panel
    Friend WithEvents panelCentro As System.Windows.Forms.Panel
    Friend WithEvents tabela2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents opcaoLancarTudo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaTotal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaCaixa As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents legendaBanco As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaCliente As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents legendaData As System.Windows.Forms.Label
    Friend WithEvents RECARREGARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorInicial As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorFinal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEmAtrazo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixaIndividual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixaGeral As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaixaAberta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeLegendaEstado As System.Windows.Forms.Label
    Friend WithEvents legendaValidaValores As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents textoValorInformado As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents legendaValorFinalCaixa As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents legendaValorInicialCaixa As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents legendaValorFacturadoCaixa2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents botaoLancarPS As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeSoLancar As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents selectorFecharApp As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeActividade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents selectorMostrarRelatorio As System.Windows.Forms.CheckBox
End Class
