<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FImobilizadoTeste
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panelPrincipal = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tabela = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.textoContaContabil = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.textoValorResidual = New System.Windows.Forms.Label()
        Me.textoEstado = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.textoAmortizacaoTotal = New System.Windows.Forms.Label()
        Me.textoAmortizacaoAcumulada = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.textoNatureza = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.textoTaxa = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.textoTempo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoDataAmortizacao = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.Label()
        Me.textoDataAquisicao = New System.Windows.Forms.Label()
        Me.textoPreco = New System.Windows.Forms.Label()
        Me.textoCategoria = New System.Windows.Forms.Label()
        Me.textoCriterio = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoObservacao = New System.Windows.Forms.RichTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoTempoJaUsadoEmAnos = New System.Windows.Forms.Label()
        Me.panelPrincipal.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelPrincipal
        '
        Me.panelPrincipal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelPrincipal.Controls.Add(Me.Panel2)
        Me.panelPrincipal.Controls.Add(Me.Panel1)
        Me.panelPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.panelPrincipal.Name = "panelPrincipal"
        Me.panelPrincipal.Size = New System.Drawing.Size(921, 440)
        Me.panelPrincipal.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tabela)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(917, 45)
        Me.Panel2.TabIndex = 1
        '
        'Tabela
        '
        Me.Tabela.AllowUserToAddRows = False
        Me.Tabela.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Azure
        Me.Tabela.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Tabela.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.Tabela.BackgroundColor = System.Drawing.Color.White
        Me.Tabela.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Tabela.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Tabela.ColumnHeadersHeight = 30
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.ReadOnly = True
        Me.Tabela.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Tabela.RowTemplate.Height = 40
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(917, 45)
        Me.Tabela.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.textoTempoJaUsadoEmAnos)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.textoContaContabil)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.textoValorResidual)
        Me.Panel1.Controls.Add(Me.textoEstado)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.textoAmortizacaoTotal)
        Me.Panel1.Controls.Add(Me.textoAmortizacaoAcumulada)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.textoNatureza)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.textoTaxa)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.textoTempo)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.textoDataAmortizacao)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.textoDesignacao)
        Me.Panel1.Controls.Add(Me.textoDataAquisicao)
        Me.Panel1.Controls.Add(Me.textoPreco)
        Me.Panel1.Controls.Add(Me.textoCategoria)
        Me.Panel1.Controls.Add(Me.textoCriterio)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Controls.Add(Me.textoObservacao)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(917, 391)
        Me.Panel1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(489, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 25)
        Me.Label8.TabIndex = 200
        Me.Label8.Text = "T. já usado:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoContaContabil
        '
        Me.textoContaContabil.BackColor = System.Drawing.Color.LightGray
        Me.textoContaContabil.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoContaContabil.Location = New System.Drawing.Point(105, 116)
        Me.textoContaContabil.Name = "textoContaContabil"
        Me.textoContaContabil.Size = New System.Drawing.Size(313, 23)
        Me.textoContaContabil.TabIndex = 199
        Me.textoContaContabil.Text = "Vazio"
        Me.textoContaContabil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightGray
        Me.Label20.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 116)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 23)
        Me.Label20.TabIndex = 198
        Me.Label20.Text = "Conta:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoValorResidual
        '
        Me.textoValorResidual.BackColor = System.Drawing.Color.LightGray
        Me.textoValorResidual.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorResidual.Location = New System.Drawing.Point(594, 65)
        Me.textoValorResidual.Name = "textoValorResidual"
        Me.textoValorResidual.Size = New System.Drawing.Size(313, 25)
        Me.textoValorResidual.TabIndex = 197
        Me.textoValorResidual.Text = "Vazio"
        Me.textoValorResidual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoEstado
        '
        Me.textoEstado.BackColor = System.Drawing.Color.LightGray
        Me.textoEstado.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEstado.Location = New System.Drawing.Point(594, 93)
        Me.textoEstado.Name = "textoEstado"
        Me.textoEstado.Size = New System.Drawing.Size(313, 25)
        Me.textoEstado.TabIndex = 196
        Me.textoEstado.Text = "Vazio"
        Me.textoEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LightGray
        Me.Label18.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(489, 93)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 25)
        Me.Label18.TabIndex = 195
        Me.Label18.Text = "Estado:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.LightGray
        Me.Label19.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(489, 65)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(99, 25)
        Me.Label19.TabIndex = 194
        Me.Label19.Text = "V. Residual:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoAmortizacaoTotal
        '
        Me.textoAmortizacaoTotal.BackColor = System.Drawing.Color.LightGray
        Me.textoAmortizacaoTotal.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAmortizacaoTotal.Location = New System.Drawing.Point(594, 10)
        Me.textoAmortizacaoTotal.Name = "textoAmortizacaoTotal"
        Me.textoAmortizacaoTotal.Size = New System.Drawing.Size(313, 25)
        Me.textoAmortizacaoTotal.TabIndex = 193
        Me.textoAmortizacaoTotal.Text = "Vazio"
        Me.textoAmortizacaoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoAmortizacaoAcumulada
        '
        Me.textoAmortizacaoAcumulada.BackColor = System.Drawing.Color.LightGray
        Me.textoAmortizacaoAcumulada.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAmortizacaoAcumulada.Location = New System.Drawing.Point(594, 38)
        Me.textoAmortizacaoAcumulada.Name = "textoAmortizacaoAcumulada"
        Me.textoAmortizacaoAcumulada.Size = New System.Drawing.Size(313, 25)
        Me.textoAmortizacaoAcumulada.TabIndex = 192
        Me.textoAmortizacaoAcumulada.Text = "Vazio"
        Me.textoAmortizacaoAcumulada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightGray
        Me.Label14.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(489, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 25)
        Me.Label14.TabIndex = 191
        Me.Label14.Text = "Amort. Ac:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.LightGray
        Me.Label15.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(489, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(99, 26)
        Me.Label15.TabIndex = 190
        Me.Label15.Text = "Amortiz.:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNatureza
        '
        Me.textoNatureza.BackColor = System.Drawing.Color.LightGray
        Me.textoNatureza.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNatureza.Location = New System.Drawing.Point(105, 63)
        Me.textoNatureza.Name = "textoNatureza"
        Me.textoNatureza.Size = New System.Drawing.Size(313, 23)
        Me.textoNatureza.TabIndex = 189
        Me.textoNatureza.Text = "Vazio"
        Me.textoNatureza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 23)
        Me.Label12.TabIndex = 188
        Me.Label12.Text = "Natureza:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTaxa
        '
        Me.textoTaxa.BackColor = System.Drawing.Color.LightGray
        Me.textoTaxa.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxa.Location = New System.Drawing.Point(105, 226)
        Me.textoTaxa.Name = "textoTaxa"
        Me.textoTaxa.Size = New System.Drawing.Size(313, 23)
        Me.textoTaxa.TabIndex = 187
        Me.textoTaxa.Text = "Vazio"
        Me.textoTaxa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 227)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 22)
        Me.Label11.TabIndex = 186
        Me.Label11.Text = "Taxa:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTempo
        '
        Me.textoTempo.BackColor = System.Drawing.Color.LightGray
        Me.textoTempo.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempo.Location = New System.Drawing.Point(105, 200)
        Me.textoTempo.Name = "textoTempo"
        Me.textoTempo.Size = New System.Drawing.Size(313, 23)
        Me.textoTempo.TabIndex = 185
        Me.textoTempo.Text = "Vazio"
        Me.textoTempo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 201)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 22)
        Me.Label10.TabIndex = 184
        Me.Label10.Text = "Tempo:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataAmortizacao
        '
        Me.textoDataAmortizacao.BackColor = System.Drawing.Color.LightGray
        Me.textoDataAmortizacao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataAmortizacao.Location = New System.Drawing.Point(105, 253)
        Me.textoDataAmortizacao.Name = "textoDataAmortizacao"
        Me.textoDataAmortizacao.Size = New System.Drawing.Size(313, 23)
        Me.textoDataAmortizacao.TabIndex = 183
        Me.textoDataAmortizacao.Text = "Vazio"
        Me.textoDataAmortizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightGray
        Me.Label9.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 253)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 22)
        Me.Label9.TabIndex = 182
        Me.Label9.Text = "Data amort.:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDesignacao
        '
        Me.textoDesignacao.BackColor = System.Drawing.Color.LightGray
        Me.textoDesignacao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(105, 10)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(313, 23)
        Me.textoDesignacao.TabIndex = 181
        Me.textoDesignacao.Text = "Vazio"
        Me.textoDesignacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoDataAquisicao
        '
        Me.textoDataAquisicao.BackColor = System.Drawing.Color.LightGray
        Me.textoDataAquisicao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataAquisicao.Location = New System.Drawing.Point(105, 148)
        Me.textoDataAquisicao.Name = "textoDataAquisicao"
        Me.textoDataAquisicao.Size = New System.Drawing.Size(313, 23)
        Me.textoDataAquisicao.TabIndex = 180
        Me.textoDataAquisicao.Text = "Vazio"
        Me.textoDataAquisicao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoPreco
        '
        Me.textoPreco.BackColor = System.Drawing.Color.LightGray
        Me.textoPreco.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPreco.Location = New System.Drawing.Point(105, 90)
        Me.textoPreco.Name = "textoPreco"
        Me.textoPreco.Size = New System.Drawing.Size(313, 23)
        Me.textoPreco.TabIndex = 176
        Me.textoPreco.Text = "Vazio"
        Me.textoPreco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoCategoria
        '
        Me.textoCategoria.BackColor = System.Drawing.Color.LightGray
        Me.textoCategoria.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCategoria.Location = New System.Drawing.Point(105, 36)
        Me.textoCategoria.Name = "textoCategoria"
        Me.textoCategoria.Size = New System.Drawing.Size(313, 23)
        Me.textoCategoria.TabIndex = 175
        Me.textoCategoria.Text = "Vazio"
        Me.textoCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoCriterio
        '
        Me.textoCriterio.BackColor = System.Drawing.Color.LightGray
        Me.textoCriterio.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCriterio.Location = New System.Drawing.Point(105, 174)
        Me.textoCriterio.Name = "textoCriterio"
        Me.textoCriterio.Size = New System.Drawing.Size(313, 23)
        Me.textoCriterio.TabIndex = 174
        Me.textoCriterio.Text = "Vazio"
        Me.textoCriterio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 22)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Critério:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 369)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(917, 22)
        Me.StatusStrip1.TabIndex = 171
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel1.Text = "Id:"
        '
        'rodapeCodigo
        '
        Me.rodapeCodigo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigo.Name = "rodapeCodigo"
        Me.rodapeCodigo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigo.Text = "Vazio"
        '
        'textoObservacao
        '
        Me.textoObservacao.Font = New System.Drawing.Font("Californian FB", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoObservacao.Location = New System.Drawing.Point(486, 242)
        Me.textoObservacao.Name = "textoObservacao"
        Me.textoObservacao.Size = New System.Drawing.Size(409, 61)
        Me.textoObservacao.TabIndex = 167
        Me.textoObservacao.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 22)
        Me.Label7.TabIndex = 164
        Me.Label7.Text = "Categoria:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Font = New System.Drawing.Font("Californian FB", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(485, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(179, 29)
        Me.Label4.TabIndex = 162
        Me.Label4.Text = "Observação:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 22)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "Designação:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 24)
        Me.Label3.TabIndex = 161
        Me.Label3.Text = "Preço:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 22)
        Me.Label2.TabIndex = 160
        Me.Label2.Text = "Data aquis.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTempoJaUsadoEmAnos
        '
        Me.textoTempoJaUsadoEmAnos.BackColor = System.Drawing.Color.LightGray
        Me.textoTempoJaUsadoEmAnos.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoJaUsadoEmAnos.Location = New System.Drawing.Point(594, 121)
        Me.textoTempoJaUsadoEmAnos.Name = "textoTempoJaUsadoEmAnos"
        Me.textoTempoJaUsadoEmAnos.Size = New System.Drawing.Size(313, 25)
        Me.textoTempoJaUsadoEmAnos.TabIndex = 201
        Me.textoTempoJaUsadoEmAnos.Text = "Vazio"
        Me.textoTempoJaUsadoEmAnos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FImobilizadoTeste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 440)
        Me.Controls.Add(Me.panelPrincipal)
        Me.Name = "FImobilizadoTeste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fmImobilizados"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelPrincipal.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelPrincipal As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Tabela As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents textoObservacao As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoCriterio As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoCategoria As System.Windows.Forms.Label
    Friend WithEvents textoPreco As System.Windows.Forms.Label
    Friend WithEvents textoDataAquisicao As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoDataAmortizacao As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoTempo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoTaxa As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents textoNatureza As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents textoValorResidual As System.Windows.Forms.Label
    Friend WithEvents textoEstado As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents textoAmortizacaoTotal As System.Windows.Forms.Label
    Friend WithEvents textoAmortizacaoAcumulada As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents textoContaContabil As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoTempoJaUsadoEmAnos As System.Windows.Forms.Label

End Class
