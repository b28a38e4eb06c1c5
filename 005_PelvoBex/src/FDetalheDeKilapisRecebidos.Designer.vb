<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDetalheDeKilapisRecebidos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDetalheDeKilapisRecebidos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdKilapi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaEstado = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.legendaValorJurosJaPagos = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.legendaValorTotalDeJuros = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.legendaTaxaJuros = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.legendaValorResidual = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.legendaValorDividaJaPaga = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.legendaValorDividaTotal = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.legendaIdCliente = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConfirmaPagamentoDestaPrestaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoKilapi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabelaResultados = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TabelaResultados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.StatusStrip2)
        Me.Panel1.Controls.Add(Me.legendaEstado)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.legendaValorJurosJaPagos)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.legendaValorTotalDeJuros)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.legendaTaxaJuros)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.legendaValorResidual)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.legendaValorDividaJaPaga)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 316)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(908, 170)
        Me.Panel1.TabIndex = 45
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeIdKilapi})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 144)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(904, 22)
        Me.StatusStrip2.TabIndex = 55
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel2.Text = "Id: "
        '
        'rodapeIdKilapi
        '
        Me.rodapeIdKilapi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdKilapi.Name = "rodapeIdKilapi"
        Me.rodapeIdKilapi.Size = New System.Drawing.Size(34, 17)
        Me.rodapeIdKilapi.Text = "Vazio"
        '
        'legendaEstado
        '
        Me.legendaEstado.BackColor = System.Drawing.Color.White
        Me.legendaEstado.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaEstado.Location = New System.Drawing.Point(686, 67)
        Me.legendaEstado.Name = "legendaEstado"
        Me.legendaEstado.Size = New System.Drawing.Size(157, 27)
        Me.legendaEstado.TabIndex = 54
        Me.legendaEstado.Text = "Vazio"
        Me.legendaEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Blue
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(3, 97)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(255, 42)
        Me.Button5.TabIndex = 46
        Me.Button5.Text = "Pré-visualiazar relatório"
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(558, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(122, 27)
        Me.Label29.TabIndex = 53
        Me.Label29.Text = "Estado da dívida:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaValorJurosJaPagos
        '
        Me.legendaValorJurosJaPagos.BackColor = System.Drawing.Color.White
        Me.legendaValorJurosJaPagos.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorJurosJaPagos.Location = New System.Drawing.Point(114, 67)
        Me.legendaValorJurosJaPagos.Name = "legendaValorJurosJaPagos"
        Me.legendaValorJurosJaPagos.Size = New System.Drawing.Size(157, 27)
        Me.legendaValorJurosJaPagos.TabIndex = 52
        Me.legendaValorJurosJaPagos.Text = "Vazio"
        Me.legendaValorJurosJaPagos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(2, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(106, 27)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "Juros pagos:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaValorTotalDeJuros
        '
        Me.legendaValorTotalDeJuros.BackColor = System.Drawing.Color.White
        Me.legendaValorTotalDeJuros.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorTotalDeJuros.Location = New System.Drawing.Point(114, 36)
        Me.legendaValorTotalDeJuros.Name = "legendaValorTotalDeJuros"
        Me.legendaValorTotalDeJuros.Size = New System.Drawing.Size(157, 27)
        Me.legendaValorTotalDeJuros.TabIndex = 50
        Me.legendaValorTotalDeJuros.Text = "Vazio"
        Me.legendaValorTotalDeJuros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(2, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 27)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Total juros:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaTaxaJuros
        '
        Me.legendaTaxaJuros.BackColor = System.Drawing.Color.White
        Me.legendaTaxaJuros.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTaxaJuros.Location = New System.Drawing.Point(114, 5)
        Me.legendaTaxaJuros.Name = "legendaTaxaJuros"
        Me.legendaTaxaJuros.Size = New System.Drawing.Size(157, 27)
        Me.legendaTaxaJuros.TabIndex = 48
        Me.legendaTaxaJuros.Text = "Vazio"
        Me.legendaTaxaJuros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(2, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 27)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "Taxa de juros:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaValorResidual
        '
        Me.legendaValorResidual.BackColor = System.Drawing.Color.White
        Me.legendaValorResidual.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorResidual.Location = New System.Drawing.Point(686, 37)
        Me.legendaValorResidual.Name = "legendaValorResidual"
        Me.legendaValorResidual.Size = New System.Drawing.Size(157, 27)
        Me.legendaValorResidual.TabIndex = 46
        Me.legendaValorResidual.Text = "Vazio"
        Me.legendaValorResidual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(558, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(122, 27)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Valor residual:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaValorDividaJaPaga
        '
        Me.legendaValorDividaJaPaga.BackColor = System.Drawing.Color.White
        Me.legendaValorDividaJaPaga.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorDividaJaPaga.Location = New System.Drawing.Point(686, 5)
        Me.legendaValorDividaJaPaga.Name = "legendaValorDividaJaPaga"
        Me.legendaValorDividaJaPaga.Size = New System.Drawing.Size(157, 27)
        Me.legendaValorDividaJaPaga.TabIndex = 44
        Me.legendaValorDividaJaPaga.Text = "Vazio"
        Me.legendaValorDividaJaPaga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(558, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(122, 27)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "V. ja liquidado:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'legendaValorDividaTotal
        '
        Me.legendaValorDividaTotal.BackColor = System.Drawing.Color.White
        Me.legendaValorDividaTotal.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValorDividaTotal.Location = New System.Drawing.Point(659, 8)
        Me.legendaValorDividaTotal.Name = "legendaValorDividaTotal"
        Me.legendaValorDividaTotal.Size = New System.Drawing.Size(180, 27)
        Me.legendaValorDividaTotal.TabIndex = 42
        Me.legendaValorDividaTotal.Text = "Vazio"
        Me.legendaValorDividaTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(547, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 27)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "Valol da dívida:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaIdCliente
        '
        Me.legendaIdCliente.BackColor = System.Drawing.Color.White
        Me.legendaIdCliente.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIdCliente.Location = New System.Drawing.Point(80, 8)
        Me.legendaIdCliente.Name = "legendaIdCliente"
        Me.legendaIdCliente.Size = New System.Drawing.Size(442, 26)
        Me.legendaIdCliente.TabIndex = 38
        Me.legendaIdCliente.Text = "Vazio"
        Me.legendaIdCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(5, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 26)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "CLIENTE:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfirmaPagamentoDestaPrestaçãoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(304, 28)
        '
        'ConfirmaPagamentoDestaPrestaçãoToolStripMenuItem
        '
        Me.ConfirmaPagamentoDestaPrestaçãoToolStripMenuItem.Name = "ConfirmaPagamentoDestaPrestaçãoToolStripMenuItem"
        Me.ConfirmaPagamentoDestaPrestaçãoToolStripMenuItem.Size = New System.Drawing.Size(303, 24)
        Me.ConfirmaPagamentoDestaPrestaçãoToolStripMenuItem.Text = "Confirma pagamento desta prestação"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoKilapi})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 354)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(987, 23)
        Me.StatusStrip1.TabIndex = 46
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(52, 18)
        Me.ToolStripStatusLabel1.Text = "Id Kilapi:"
        '
        'rodapeCodigoKilapi
        '
        Me.rodapeCodigoKilapi.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoKilapi.Name = "rodapeCodigoKilapi"
        Me.rodapeCodigoKilapi.Size = New System.Drawing.Size(38, 18)
        Me.rodapeCodigoKilapi.Text = "Vazio"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(912, 490)
        Me.Panel2.TabIndex = 47
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabelaResultados)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 46)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(908, 270)
        Me.Panel4.TabIndex = 46
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.legendaIdCliente)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.legendaValorDividaTotal)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(908, 46)
        Me.Panel3.TabIndex = 0
        '
        'TabelaResultados
        '
        Me.TabelaResultados.AllowUserToAddRows = False
        Me.TabelaResultados.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabelaResultados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TabelaResultados.BackgroundColor = System.Drawing.Color.White
        Me.TabelaResultados.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabelaResultados.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaResultados.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.TabelaResultados.ColumnHeadersHeight = 30
        Me.TabelaResultados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column10, Me.Column11, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column12, Me.Column13, Me.Column14})
        Me.TabelaResultados.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TabelaResultados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabelaResultados.DoubleBuffered = True
        Me.TabelaResultados.EnableHeadersVisualStyles = False
        Me.TabelaResultados.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.TabelaResultados.HeaderForeColor = System.Drawing.Color.White
        Me.TabelaResultados.Location = New System.Drawing.Point(0, 0)
        Me.TabelaResultados.Name = "TabelaResultados"
        Me.TabelaResultados.ReadOnly = True
        Me.TabelaResultados.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.TabelaResultados.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabelaResultados.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.TabelaResultados.RowTemplate.Height = 30
        Me.TabelaResultados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TabelaResultados.Size = New System.Drawing.Size(908, 270)
        Me.TabelaResultados.TabIndex = 113
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'Column10
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column10.HeaderText = "IdPag"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 80
        '
        'Column11
        '
        Me.Column11.HeaderText = "IdDivida"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Prazo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 130
        '
        'Column12
        '
        Me.Column12.HeaderText = "Estados"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.HeaderText = "Data"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Column14
        '
        Me.Column14.HeaderText = "Funcionários"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'FDetalheDeKilapisRecebidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 490)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FDetalheDeKilapisRecebidos"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FDetalheDeKilapisDados"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.TabelaResultados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents legendaEstado As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents legendaValorJurosJaPagos As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents legendaValorTotalDeJuros As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents legendaTaxaJuros As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents legendaValorResidual As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents legendaValorDividaJaPaga As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents legendaValorDividaTotal As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents legendaIdCliente As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoKilapi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ConfirmaPagamentoDestaPrestaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdKilapi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabelaResultados As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
