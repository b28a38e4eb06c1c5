<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FImobilizadoDemonstracao
    Inherits System.Windows.Forms.Form

    'Form reESCREVE o método Dispose para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panelPrincipal = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.textoTempoJaUsadoEmAnos = New System.Windows.Forms.Label()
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panelPrincipal.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        Me.panelPrincipal.Size = New System.Drawing.Size(934, 440)
        Me.panelPrincipal.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.textoTempoJaUsadoEmAnos)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.textoContaContabil)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.textoValorResidual)
        Me.Panel2.Controls.Add(Me.textoEstado)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.textoAmortizacaoTotal)
        Me.Panel2.Controls.Add(Me.textoAmortizacaoAcumulada)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.textoNatureza)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.textoTaxa)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.textoTempo)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.textoDataAmortizacao)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.textoDesignacao)
        Me.Panel2.Controls.Add(Me.textoDataAquisicao)
        Me.Panel2.Controls.Add(Me.textoPreco)
        Me.Panel2.Controls.Add(Me.textoCategoria)
        Me.Panel2.Controls.Add(Me.textoCriterio)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 39)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(930, 397)
        Me.Panel2.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(930, 39)
        Me.Label6.TabIndex = 163
        Me.Label6.Text = "IMOBILIZADOS: DEMONSTRAÇAO DOS CÁLCULOS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(930, 39)
        Me.Panel1.TabIndex = 0
        '
        'textoTempoJaUsadoEmAnos
        '
        Me.textoTempoJaUsadoEmAnos.BackColor = System.Drawing.Color.LightGray
        Me.textoTempoJaUsadoEmAnos.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoJaUsadoEmAnos.Location = New System.Drawing.Point(532, 36)
        Me.textoTempoJaUsadoEmAnos.Name = "textoTempoJaUsadoEmAnos"
        Me.textoTempoJaUsadoEmAnos.Size = New System.Drawing.Size(313, 25)
        Me.textoTempoJaUsadoEmAnos.TabIndex = 233
        Me.textoTempoJaUsadoEmAnos.Text = "Vazio"
        Me.textoTempoJaUsadoEmAnos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(427, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 25)
        Me.Label8.TabIndex = 232
        Me.Label8.Text = "T. já usado:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoContaContabil
        '
        Me.textoContaContabil.BackColor = System.Drawing.Color.LightGray
        Me.textoContaContabil.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoContaContabil.Location = New System.Drawing.Point(106, 115)
        Me.textoContaContabil.Name = "textoContaContabil"
        Me.textoContaContabil.Size = New System.Drawing.Size(313, 23)
        Me.textoContaContabil.TabIndex = 231
        Me.textoContaContabil.Text = "Vazio"
        Me.textoContaContabil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightGray
        Me.Label20.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 115)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 23)
        Me.Label20.TabIndex = 230
        Me.Label20.Text = "Conta:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoValorResidual
        '
        Me.textoValorResidual.BackColor = System.Drawing.Color.LightGray
        Me.textoValorResidual.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorResidual.Location = New System.Drawing.Point(106, 328)
        Me.textoValorResidual.Name = "textoValorResidual"
        Me.textoValorResidual.Size = New System.Drawing.Size(313, 25)
        Me.textoValorResidual.TabIndex = 229
        Me.textoValorResidual.Text = "Vazio"
        Me.textoValorResidual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoEstado
        '
        Me.textoEstado.BackColor = System.Drawing.Color.LightGray
        Me.textoEstado.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEstado.Location = New System.Drawing.Point(532, 8)
        Me.textoEstado.Name = "textoEstado"
        Me.textoEstado.Size = New System.Drawing.Size(313, 25)
        Me.textoEstado.TabIndex = 228
        Me.textoEstado.Text = "Vazio"
        Me.textoEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LightGray
        Me.Label18.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(427, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 25)
        Me.Label18.TabIndex = 227
        Me.Label18.Text = "Estado:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.LightGray
        Me.Label19.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 328)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, 25)
        Me.Label19.TabIndex = 226
        Me.Label19.Text = "V. Residual:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoAmortizacaoTotal
        '
        Me.textoAmortizacaoTotal.BackColor = System.Drawing.Color.LightGray
        Me.textoAmortizacaoTotal.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAmortizacaoTotal.Location = New System.Drawing.Point(106, 273)
        Me.textoAmortizacaoTotal.Name = "textoAmortizacaoTotal"
        Me.textoAmortizacaoTotal.Size = New System.Drawing.Size(313, 25)
        Me.textoAmortizacaoTotal.TabIndex = 225
        Me.textoAmortizacaoTotal.Text = "Vazio"
        Me.textoAmortizacaoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoAmortizacaoAcumulada
        '
        Me.textoAmortizacaoAcumulada.BackColor = System.Drawing.Color.LightGray
        Me.textoAmortizacaoAcumulada.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAmortizacaoAcumulada.Location = New System.Drawing.Point(106, 301)
        Me.textoAmortizacaoAcumulada.Name = "textoAmortizacaoAcumulada"
        Me.textoAmortizacaoAcumulada.Size = New System.Drawing.Size(313, 25)
        Me.textoAmortizacaoAcumulada.TabIndex = 224
        Me.textoAmortizacaoAcumulada.Text = "Vazio"
        Me.textoAmortizacaoAcumulada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightGray
        Me.Label14.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 301)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 25)
        Me.Label14.TabIndex = 223
        Me.Label14.Text = "Amort. Ac:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.LightGray
        Me.Label15.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 273)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 26)
        Me.Label15.TabIndex = 222
        Me.Label15.Text = "Amortiz.:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNatureza
        '
        Me.textoNatureza.BackColor = System.Drawing.Color.LightGray
        Me.textoNatureza.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNatureza.Location = New System.Drawing.Point(106, 62)
        Me.textoNatureza.Name = "textoNatureza"
        Me.textoNatureza.Size = New System.Drawing.Size(313, 23)
        Me.textoNatureza.TabIndex = 221
        Me.textoNatureza.Text = "Vazio"
        Me.textoNatureza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 23)
        Me.Label12.TabIndex = 220
        Me.Label12.Text = "Natureza:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTaxa
        '
        Me.textoTaxa.BackColor = System.Drawing.Color.LightGray
        Me.textoTaxa.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxa.Location = New System.Drawing.Point(106, 220)
        Me.textoTaxa.Name = "textoTaxa"
        Me.textoTaxa.Size = New System.Drawing.Size(313, 23)
        Me.textoTaxa.TabIndex = 219
        Me.textoTaxa.Text = "Vazio"
        Me.textoTaxa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 221)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 22)
        Me.Label11.TabIndex = 218
        Me.Label11.Text = "Taxa:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTempo
        '
        Me.textoTempo.BackColor = System.Drawing.Color.LightGray
        Me.textoTempo.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempo.Location = New System.Drawing.Point(106, 194)
        Me.textoTempo.Name = "textoTempo"
        Me.textoTempo.Size = New System.Drawing.Size(313, 23)
        Me.textoTempo.TabIndex = 217
        Me.textoTempo.Text = "Vazio"
        Me.textoTempo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 22)
        Me.Label10.TabIndex = 216
        Me.Label10.Text = "Tempo:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataAmortizacao
        '
        Me.textoDataAmortizacao.BackColor = System.Drawing.Color.LightGray
        Me.textoDataAmortizacao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataAmortizacao.Location = New System.Drawing.Point(106, 247)
        Me.textoDataAmortizacao.Name = "textoDataAmortizacao"
        Me.textoDataAmortizacao.Size = New System.Drawing.Size(313, 23)
        Me.textoDataAmortizacao.TabIndex = 215
        Me.textoDataAmortizacao.Text = "Vazio"
        Me.textoDataAmortizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightGray
        Me.Label9.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 22)
        Me.Label9.TabIndex = 214
        Me.Label9.Text = "Data amort.:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDesignacao
        '
        Me.textoDesignacao.BackColor = System.Drawing.Color.LightGray
        Me.textoDesignacao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(106, 9)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(313, 23)
        Me.textoDesignacao.TabIndex = 213
        Me.textoDesignacao.Text = "Vazio"
        Me.textoDesignacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoDataAquisicao
        '
        Me.textoDataAquisicao.BackColor = System.Drawing.Color.LightGray
        Me.textoDataAquisicao.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataAquisicao.Location = New System.Drawing.Point(106, 142)
        Me.textoDataAquisicao.Name = "textoDataAquisicao"
        Me.textoDataAquisicao.Size = New System.Drawing.Size(313, 23)
        Me.textoDataAquisicao.TabIndex = 212
        Me.textoDataAquisicao.Text = "Vazio"
        Me.textoDataAquisicao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoPreco
        '
        Me.textoPreco.BackColor = System.Drawing.Color.LightGray
        Me.textoPreco.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPreco.Location = New System.Drawing.Point(106, 89)
        Me.textoPreco.Name = "textoPreco"
        Me.textoPreco.Size = New System.Drawing.Size(313, 23)
        Me.textoPreco.TabIndex = 211
        Me.textoPreco.Text = "Vazio"
        Me.textoPreco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoCategoria
        '
        Me.textoCategoria.BackColor = System.Drawing.Color.LightGray
        Me.textoCategoria.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCategoria.Location = New System.Drawing.Point(106, 35)
        Me.textoCategoria.Name = "textoCategoria"
        Me.textoCategoria.Size = New System.Drawing.Size(313, 23)
        Me.textoCategoria.TabIndex = 210
        Me.textoCategoria.Text = "Vazio"
        Me.textoCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoCriterio
        '
        Me.textoCriterio.BackColor = System.Drawing.Color.LightGray
        Me.textoCriterio.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCriterio.Location = New System.Drawing.Point(106, 168)
        Me.textoCriterio.Name = "textoCriterio"
        Me.textoCriterio.Size = New System.Drawing.Size(313, 23)
        Me.textoCriterio.TabIndex = 209
        Me.textoCriterio.Text = "Vazio"
        Me.textoCriterio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 22)
        Me.Label5.TabIndex = 208
        Me.Label5.Text = "Critério:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 22)
        Me.Label7.TabIndex = 206
        Me.Label7.Text = "Categoria:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 22)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Designação:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 24)
        Me.Label3.TabIndex = 204
        Me.Label3.Text = "Preço:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 22)
        Me.Label2.TabIndex = 203
        Me.Label2.Text = "Data aquis.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 418)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(934, 22)
        Me.StatusStrip1.TabIndex = 172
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
        'FImobilizadoDemonstracao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 440)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.panelPrincipal)
        Me.Name = "FImobilizadoDemonstracao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fmImobilizados"
        Me.panelPrincipal.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panelPrincipal As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoTempoJaUsadoEmAnos As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoContaContabil As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents textoValorResidual As System.Windows.Forms.Label
    Friend WithEvents textoEstado As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents textoAmortizacaoTotal As System.Windows.Forms.Label
    Friend WithEvents textoAmortizacaoAcumulada As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents textoNatureza As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents textoTaxa As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents textoTempo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoDataAmortizacao As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.Label
    Friend WithEvents textoDataAquisicao As System.Windows.Forms.Label
    Friend WithEvents textoPreco As System.Windows.Forms.Label
    Friend WithEvents textoCategoria As System.Windows.Forms.Label
    Friend WithEvents textoCriterio As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigo As System.Windows.Forms.ToolStripStatusLabel
End Class
