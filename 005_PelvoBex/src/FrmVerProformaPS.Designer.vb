<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVerProformaPS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVerProformaPS))
        Me.ContentorEsquerda = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ContentorEsquerdaTopoBaixo = New System.Windows.Forms.Panel()
        Me.CnotentorTopoGeral = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.menuViatura = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.Label()
        Me.legendaValidaTroco = New System.Windows.Forms.Label()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.botaoConfirmar = New System.Windows.Forms.Button()
        Me.legendaTotalAPagar = New System.Windows.Forms.Label()
        Me.menuVer = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.botaoPecas = New System.Windows.Forms.Button()
        Me.botaoServicos = New System.Windows.Forms.Button()
        Me.botaoGravarDadosDaViatura = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.textoComentarioZona3 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.textoComentarioZona2 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.textoComentarioZona1 = New System.Windows.Forms.RichTextBox()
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
        Me.ContentorTopoTopo = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.menuCambiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoMudaNomeCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoMudaTipoCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemRecarregarDados = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdicionarMateriaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdicionarServiçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentorEsquerdaRodape = New System.Windows.Forms.Panel()
        Me.contentorRelatorio = New System.Windows.Forms.Panel()
        Me.StatusStrip8 = New System.Windows.Forms.StatusStrip()
        Me.rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMoradaDoClienteXML = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFormasDePagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVolumeCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoClienteDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel30 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEnderecoLegivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTabelaDoModulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel32 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVendaConcluida = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEnderecoDeDescargaXML = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalSemIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorApagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel27 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel33 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel35 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorKilapi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrestacoes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCMV = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVendaPadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeApelidoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIFCli = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefoneCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoDaVendaAberta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCAE = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContentorEsquerda.SuspendLayout()
        Me.ContentorEsquerdaTopoBaixo.SuspendLayout()
        Me.CnotentorTopoGeral.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.menuViatura.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.menuVer.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.textoEspacamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentorTopoTopo.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.contentorRelatorio.SuspendLayout()
        Me.rodape5.SuspendLayout()
        Me.rodape4.SuspendLayout()
        Me.rodape3.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.rodape1.SuspendLayout()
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
        Me.ContentorEsquerda.Size = New System.Drawing.Size(308, 707)
        Me.ContentorEsquerda.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 593)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(308, 88)
        Me.Panel2.TabIndex = 57
        '
        'ContentorEsquerdaTopoBaixo
        '
        Me.ContentorEsquerdaTopoBaixo.Controls.Add(Me.CnotentorTopoGeral)
        Me.ContentorEsquerdaTopoBaixo.Controls.Add(Me.ContentorTopoTopo)
        Me.ContentorEsquerdaTopoBaixo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorEsquerdaTopoBaixo.Location = New System.Drawing.Point(0, 0)
        Me.ContentorEsquerdaTopoBaixo.Name = "ContentorEsquerdaTopoBaixo"
        Me.ContentorEsquerdaTopoBaixo.Size = New System.Drawing.Size(308, 593)
        Me.ContentorEsquerdaTopoBaixo.TabIndex = 56
        '
        'CnotentorTopoGeral
        '
        Me.CnotentorTopoGeral.Controls.Add(Me.TabControl1)
        Me.CnotentorTopoGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CnotentorTopoGeral.Location = New System.Drawing.Point(0, 35)
        Me.CnotentorTopoGeral.Name = "CnotentorTopoGeral"
        Me.CnotentorTopoGeral.Size = New System.Drawing.Size(308, 558)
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
        Me.TabControl1.Size = New System.Drawing.Size(308, 558)
        Me.TabControl1.TabIndex = 1
        '
        'menuViatura
        '
        Me.menuViatura.Controls.Add(Me.Label6)
        Me.menuViatura.Controls.Add(Me.Label8)
        Me.menuViatura.Controls.Add(Me.GroupBox5)
        Me.menuViatura.Controls.Add(Me.botaoCancelar)
        Me.menuViatura.Controls.Add(Me.botaoConfirmar)
        Me.menuViatura.Controls.Add(Me.legendaTotalAPagar)
        Me.menuViatura.Location = New System.Drawing.Point(4, 26)
        Me.menuViatura.Name = "menuViatura"
        Me.menuViatura.Size = New System.Drawing.Size(300, 528)
        Me.menuViatura.TabIndex = 2
        Me.menuViatura.Text = "BASE"
        Me.menuViatura.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 18)
        Me.Label6.TabIndex = 276
        Me.Label6.Text = "Desc. financeiro:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(151, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 18)
        Me.Label8.TabIndex = 274
        Me.Label8.Text = "TOTAL À PAGAR:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rodapeCodigoTipoDocumento)
        Me.GroupBox5.Controls.Add(Me.legendaValidaTroco)
        Me.GroupBox5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(7, 58)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(265, 284)
        Me.GroupBox5.TabIndex = 273
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Modalidades de pagamento"
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.AutoSize = True
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoTipoDocumento.Location = New System.Drawing.Point(90, 251)
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(37, 15)
        Me.rodapeCodigoTipoDocumento.TabIndex = 277
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'legendaValidaTroco
        '
        Me.legendaValidaTroco.BackColor = System.Drawing.Color.White
        Me.legendaValidaTroco.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaTroco.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaTroco.Location = New System.Drawing.Point(2, 202)
        Me.legendaValidaTroco.Name = "legendaValidaTroco"
        Me.legendaValidaTroco.Size = New System.Drawing.Size(257, 33)
        Me.legendaValidaTroco.TabIndex = 260
        Me.legendaValidaTroco.Text = "Parte do valor será pago à prazo"
        Me.legendaValidaTroco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.botaoCancelar.Location = New System.Drawing.Point(19, 348)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(109, 31)
        Me.botaoCancelar.TabIndex = 272
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'botaoConfirmar
        '
        Me.botaoConfirmar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoConfirmar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoConfirmar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoConfirmar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfirmar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoConfirmar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoConfirmar.Image = CType(resources.GetObject("botaoConfirmar.Image"), System.Drawing.Image)
        Me.botaoConfirmar.Location = New System.Drawing.Point(134, 348)
        Me.botaoConfirmar.Name = "botaoConfirmar"
        Me.botaoConfirmar.Size = New System.Drawing.Size(116, 31)
        Me.botaoConfirmar.TabIndex = 270
        Me.botaoConfirmar.Text = "Confirmar"
        Me.botaoConfirmar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConfirmar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoConfirmar.UseVisualStyleBackColor = True
        '
        'legendaTotalAPagar
        '
        Me.legendaTotalAPagar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.legendaTotalAPagar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalAPagar.Location = New System.Drawing.Point(152, 29)
        Me.legendaTotalAPagar.Name = "legendaTotalAPagar"
        Me.legendaTotalAPagar.Size = New System.Drawing.Size(120, 23)
        Me.legendaTotalAPagar.TabIndex = 271
        Me.legendaTotalAPagar.Text = "0.000.000"
        Me.legendaTotalAPagar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'menuVer
        '
        Me.menuVer.Controls.Add(Me.GroupBox1)
        Me.menuVer.Controls.Add(Me.botaoGravarDadosDaViatura)
        Me.menuVer.Controls.Add(Me.GroupBox7)
        Me.menuVer.Controls.Add(Me.GroupBox6)
        Me.menuVer.Controls.Add(Me.GroupBox4)
        Me.menuVer.Controls.Add(Me.GroupBox2)
        Me.menuVer.Controls.Add(Me.GroupBox3)
        Me.menuVer.Location = New System.Drawing.Point(4, 26)
        Me.menuVer.Name = "menuVer"
        Me.menuVer.Padding = New System.Windows.Forms.Padding(3)
        Me.menuVer.Size = New System.Drawing.Size(300, 528)
        Me.menuVer.TabIndex = 1
        Me.menuVer.Text = "VISUALIZAÇÃO"
        Me.menuVer.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.botaoPecas)
        Me.GroupBox1.Controls.Add(Me.botaoServicos)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(11, 418)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(283, 93)
        Me.GroupBox1.TabIndex = 216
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
        Me.botaoPecas.Size = New System.Drawing.Size(190, 31)
        Me.botaoPecas.TabIndex = 57
        Me.botaoPecas.Text = "Materiais usados"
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
        Me.botaoServicos.Size = New System.Drawing.Size(190, 31)
        Me.botaoServicos.TabIndex = 58
        Me.botaoServicos.Text = "Servíços realizados"
        Me.botaoServicos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.botaoServicos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoServicos.UseVisualStyleBackColor = True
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
        Me.botaoGravarDadosDaViatura.Location = New System.Drawing.Point(8, 331)
        Me.botaoGravarDadosDaViatura.Name = "botaoGravarDadosDaViatura"
        Me.botaoGravarDadosDaViatura.Size = New System.Drawing.Size(109, 27)
        Me.botaoGravarDadosDaViatura.TabIndex = 215
        Me.botaoGravarDadosDaViatura.Text = "Gravar"
        Me.botaoGravarDadosDaViatura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.botaoGravarDadosDaViatura.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoGravarDadosDaViatura.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.textoComentarioZona3)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(168, 223)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(80, 73)
        Me.GroupBox7.TabIndex = 214
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Zona 3"
        '
        'textoComentarioZona3
        '
        Me.textoComentarioZona3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoComentarioZona3.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentarioZona3.Location = New System.Drawing.Point(3, 19)
        Me.textoComentarioZona3.Name = "textoComentarioZona3"
        Me.textoComentarioZona3.Size = New System.Drawing.Size(74, 51)
        Me.textoComentarioZona3.TabIndex = 201
        Me.textoComentarioZona3.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.textoComentarioZona2)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(91, 223)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(71, 65)
        Me.GroupBox6.TabIndex = 213
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Zona 2"
        '
        'textoComentarioZona2
        '
        Me.textoComentarioZona2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoComentarioZona2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentarioZona2.Location = New System.Drawing.Point(3, 19)
        Me.textoComentarioZona2.Name = "textoComentarioZona2"
        Me.textoComentarioZona2.Size = New System.Drawing.Size(65, 43)
        Me.textoComentarioZona2.TabIndex = 201
        Me.textoComentarioZona2.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.textoComentarioZona1)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(8, 214)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(76, 64)
        Me.GroupBox4.TabIndex = 211
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Zona 1"
        '
        'textoComentarioZona1
        '
        Me.textoComentarioZona1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoComentarioZona1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentarioZona1.Location = New System.Drawing.Point(3, 19)
        Me.textoComentarioZona1.Name = "textoComentarioZona1"
        Me.textoComentarioZona1.Size = New System.Drawing.Size(70, 42)
        Me.textoComentarioZona1.TabIndex = 201
        Me.textoComentarioZona1.Text = ""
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
        Me.GroupBox2.Location = New System.Drawing.Point(8, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(286, 133)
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
        Me.textoTituloZ2.Text = "Obs (2):"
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
        Me.textoTituloZ1.Text = "Obs (1):"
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
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(286, 63)
        Me.GroupBox3.TabIndex = 55
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Intervenientes"
        '
        'textoEspacamento
        '
        Me.textoEspacamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEspacamento.Location = New System.Drawing.Point(120, 22)
        Me.textoEspacamento.Name = "textoEspacamento"
        Me.textoEspacamento.Size = New System.Drawing.Size(95, 23)
        Me.textoEspacamento.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Espaçamento:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContentorTopoTopo
        '
        Me.ContentorTopoTopo.BackColor = System.Drawing.Color.Silver
        Me.ContentorTopoTopo.Controls.Add(Me.MenuStrip1)
        Me.ContentorTopoTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorTopoTopo.Location = New System.Drawing.Point(0, 0)
        Me.ContentorTopoTopo.Name = "ContentorTopoTopo"
        Me.ContentorTopoTopo.Size = New System.Drawing.Size(308, 35)
        Me.ContentorTopoTopo.TabIndex = 53
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuCambiar})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(308, 32)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'menuCambiar
        '
        Me.menuCambiar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoMudaNomeCliente, Me.opcaoMudaTipoCliente, Me.itemRecarregarDados, Me.AdicionarMateriaisToolStripMenuItem, Me.AdicionarServiçosToolStripMenuItem})
        Me.menuCambiar.Image = CType(resources.GetObject("menuCambiar.Image"), System.Drawing.Image)
        Me.menuCambiar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuCambiar.Name = "menuCambiar"
        Me.menuCambiar.Size = New System.Drawing.Size(124, 28)
        Me.menuCambiar.Text = "Mais opções"
        '
        'opcaoMudaNomeCliente
        '
        Me.opcaoMudaNomeCliente.Image = CType(resources.GetObject("opcaoMudaNomeCliente.Image"), System.Drawing.Image)
        Me.opcaoMudaNomeCliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoMudaNomeCliente.Name = "opcaoMudaNomeCliente"
        Me.opcaoMudaNomeCliente.Size = New System.Drawing.Size(236, 30)
        Me.opcaoMudaNomeCliente.Text = "Trocar de cliente"
        '
        'opcaoMudaTipoCliente
        '
        Me.opcaoMudaTipoCliente.Image = CType(resources.GetObject("opcaoMudaTipoCliente.Image"), System.Drawing.Image)
        Me.opcaoMudaTipoCliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoMudaTipoCliente.Name = "opcaoMudaTipoCliente"
        Me.opcaoMudaTipoCliente.Size = New System.Drawing.Size(236, 30)
        Me.opcaoMudaTipoCliente.Text = "Trocar o tipo de servíço"
        '
        'itemRecarregarDados
        '
        Me.itemRecarregarDados.Image = CType(resources.GetObject("itemRecarregarDados.Image"), System.Drawing.Image)
        Me.itemRecarregarDados.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.itemRecarregarDados.Name = "itemRecarregarDados"
        Me.itemRecarregarDados.Size = New System.Drawing.Size(236, 30)
        Me.itemRecarregarDados.Text = "Recarregar os dados"
        '
        'AdicionarMateriaisToolStripMenuItem
        '
        Me.AdicionarMateriaisToolStripMenuItem.Name = "AdicionarMateriaisToolStripMenuItem"
        Me.AdicionarMateriaisToolStripMenuItem.Size = New System.Drawing.Size(236, 30)
        Me.AdicionarMateriaisToolStripMenuItem.Text = "Adicionar materiais"
        '
        'AdicionarServiçosToolStripMenuItem
        '
        Me.AdicionarServiçosToolStripMenuItem.Name = "AdicionarServiçosToolStripMenuItem"
        Me.AdicionarServiçosToolStripMenuItem.Size = New System.Drawing.Size(236, 30)
        Me.AdicionarServiçosToolStripMenuItem.Text = "Adicionar serviços"
        '
        'ContentorEsquerdaRodape
        '
        Me.ContentorEsquerdaRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentorEsquerdaRodape.Location = New System.Drawing.Point(0, 681)
        Me.ContentorEsquerdaRodape.Name = "ContentorEsquerdaRodape"
        Me.ContentorEsquerdaRodape.Size = New System.Drawing.Size(308, 26)
        Me.ContentorEsquerdaRodape.TabIndex = 52
        '
        'contentorRelatorio
        '
        Me.contentorRelatorio.Controls.Add(Me.StatusStrip8)
        Me.contentorRelatorio.Controls.Add(Me.rodape5)
        Me.contentorRelatorio.Controls.Add(Me.rodape4)
        Me.contentorRelatorio.Controls.Add(Me.rodape3)
        Me.contentorRelatorio.Controls.Add(Me.rodape2)
        Me.contentorRelatorio.Controls.Add(Me.ReportViewer1)
        Me.contentorRelatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorRelatorio.Location = New System.Drawing.Point(308, 0)
        Me.contentorRelatorio.Name = "contentorRelatorio"
        Me.contentorRelatorio.Size = New System.Drawing.Size(963, 707)
        Me.contentorRelatorio.TabIndex = 2
        '
        'StatusStrip8
        '
        Me.StatusStrip8.BackColor = System.Drawing.Color.White
        Me.StatusStrip8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip8.Location = New System.Drawing.Point(0, 597)
        Me.StatusStrip8.Name = "StatusStrip8"
        Me.StatusStrip8.Size = New System.Drawing.Size(963, 22)
        Me.StatusStrip8.TabIndex = 250
        Me.StatusStrip8.Text = "StatusStrip8"
        '
        'rodape5
        '
        Me.rodape5.BackColor = System.Drawing.Color.White
        Me.rodape5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel12, Me.rodapeMoradaDoClienteXML, Me.ToolStripStatusLabel18, Me.rodapeFormasDePagamento})
        Me.rodape5.Location = New System.Drawing.Point(0, 619)
        Me.rodape5.Name = "rodape5"
        Me.rodape5.Size = New System.Drawing.Size(963, 22)
        Me.rodape5.TabIndex = 249
        Me.rodape5.Text = "StatusStrip7"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel12.Text = "Morada cli: "
        '
        'rodapeMoradaDoClienteXML
        '
        Me.rodapeMoradaDoClienteXML.Name = "rodapeMoradaDoClienteXML"
        Me.rodapeMoradaDoClienteXML.Size = New System.Drawing.Size(35, 17)
        Me.rodapeMoradaDoClienteXML.Text = "Vazio"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(83, 17)
        Me.ToolStripStatusLabel18.Text = "End Descarga: "
        '
        'rodapeFormasDePagamento
        '
        Me.rodapeFormasDePagamento.Name = "rodapeFormasDePagamento"
        Me.rodapeFormasDePagamento.Size = New System.Drawing.Size(35, 17)
        Me.rodapeFormasDePagamento.Text = "Vazio"
        '
        'rodape4
        '
        Me.rodape4.BackColor = System.Drawing.Color.White
        Me.rodape4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel14, Me.rodapeCreditoActual, Me.ToolStripStatusLabel16, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel13, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel30, Me.rodapeEnderecoLegivel, Me.ToolStripStatusLabel19, Me.rodapeTabelaDoModulo, Me.ToolStripStatusLabel32, Me.rodapeVendaConcluida})
        Me.rodape4.Location = New System.Drawing.Point(0, 641)
        Me.rodape4.Name = "rodape4"
        Me.rodape4.Size = New System.Drawing.Size(963, 22)
        Me.rodape4.TabIndex = 245
        Me.rodape4.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel14.Text = "Cédito actual: "
        '
        'rodapeCreditoActual
        '
        Me.rodapeCreditoActual.Name = "rodapeCreditoActual"
        Me.rodapeCreditoActual.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCreditoActual.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel16.Text = "Volume c´rd: "
        '
        'rodapeVolumeCredito
        '
        Me.rodapeVolumeCredito.Name = "rodapeVolumeCredito"
        Me.rodapeVolumeCredito.Size = New System.Drawing.Size(35, 17)
        Me.rodapeVolumeCredito.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel13.Text = "Créd disp: "
        '
        'rodapeCreditoClienteDisponivel
        '
        Me.rodapeCreditoClienteDisponivel.Name = "rodapeCreditoClienteDisponivel"
        Me.rodapeCreditoClienteDisponivel.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCreditoClienteDisponivel.Text = "Vazio"
        '
        'ToolStripStatusLabel30
        '
        Me.ToolStripStatusLabel30.Name = "ToolStripStatusLabel30"
        Me.ToolStripStatusLabel30.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel30.Text = "Ed. legível: "
        '
        'rodapeEnderecoLegivel
        '
        Me.rodapeEnderecoLegivel.Name = "rodapeEnderecoLegivel"
        Me.rodapeEnderecoLegivel.Size = New System.Drawing.Size(35, 17)
        Me.rodapeEnderecoLegivel.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(106, 17)
        Me.ToolStripStatusLabel19.Text = "Tabela do módulo: "
        '
        'rodapeTabelaDoModulo
        '
        Me.rodapeTabelaDoModulo.Name = "rodapeTabelaDoModulo"
        Me.rodapeTabelaDoModulo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeTabelaDoModulo.Text = "Vazio"
        '
        'ToolStripStatusLabel32
        '
        Me.ToolStripStatusLabel32.Name = "ToolStripStatusLabel32"
        Me.ToolStripStatusLabel32.Size = New System.Drawing.Size(66, 17)
        Me.ToolStripStatusLabel32.Text = "Concluído: "
        '
        'rodapeVendaConcluida
        '
        Me.rodapeVendaConcluida.Name = "rodapeVendaConcluida"
        Me.rodapeVendaConcluida.Size = New System.Drawing.Size(33, 17)
        Me.rodapeVendaConcluida.Text = "False"
        '
        'rodape3
        '
        Me.rodape3.BackColor = System.Drawing.Color.White
        Me.rodape3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel17, Me.rodapeEnderecoDeDescargaXML})
        Me.rodape3.Location = New System.Drawing.Point(0, 663)
        Me.rodape3.Name = "rodape3"
        Me.rodape3.Size = New System.Drawing.Size(963, 22)
        Me.rodape3.TabIndex = 244
        Me.rodape3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(83, 17)
        Me.ToolStripStatusLabel17.Text = "End Descarga: "
        '
        'rodapeEnderecoDeDescargaXML
        '
        Me.rodapeEnderecoDeDescargaXML.Name = "rodapeEnderecoDeDescargaXML"
        Me.rodapeEnderecoDeDescargaXML.Size = New System.Drawing.Size(35, 17)
        Me.rodapeEnderecoDeDescargaXML.Text = "Vazio"
        '
        'rodape2
        '
        Me.rodape2.BackColor = System.Drawing.Color.White
        Me.rodape2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.rodapeTotalSemIVA, Me.ToolStripStatusLabel23, Me.rodapeIVA, Me.ToolStripStatusLabel24, Me.rodapeTotalComIva, Me.ToolStripStatusLabel25, Me.rodapeDesconto, Me.ToolStripStatusLabel26, Me.rodapeValorApagar, Me.ToolStripStatusLabel27, Me.rodapeValorEntregue, Me.ToolStripStatusLabel28, Me.rodapeValorTroco, Me.ToolStripStatusLabel33, Me.rodapeValorCaixa, Me.ToolStripStatusLabel34, Me.rodapeValorBanco, Me.ToolStripStatusLabel35, Me.rodapeValorKilapi, Me.ToolStripStatusLabel11, Me.rodapePrazo, Me.ToolStripStatusLabel8, Me.rodapePrestacoes, Me.ToolStripStatusLabel22, Me.rodapeCMV})
        Me.rodape2.Location = New System.Drawing.Point(0, 685)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(963, 22)
        Me.rodape2.TabIndex = 243
        Me.rodape2.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel10.Text = "Total: "
        '
        'rodapeTotalSemIVA
        '
        Me.rodapeTotalSemIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalSemIVA.Name = "rodapeTotalSemIVA"
        Me.rodapeTotalSemIVA.Size = New System.Drawing.Size(25, 17)
        Me.rodapeTotalSemIVA.Text = "000"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel23.Text = " IVA: "
        '
        'rodapeIVA
        '
        Me.rodapeIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIVA.Name = "rodapeIVA"
        Me.rodapeIVA.Size = New System.Drawing.Size(13, 17)
        Me.rodapeIVA.Text = "0"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel24.Text = "Total + IVA: "
        '
        'rodapeTotalComIva
        '
        Me.rodapeTotalComIva.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalComIva.Name = "rodapeTotalComIva"
        Me.rodapeTotalComIva.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTotalComIva.Text = "0"
        '
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel25.Text = " Desconto: "
        '
        'rodapeDesconto
        '
        Me.rodapeDesconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDesconto.Name = "rodapeDesconto"
        Me.rodapeDesconto.Size = New System.Drawing.Size(13, 17)
        Me.rodapeDesconto.Text = "0"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel26.Text = " À pagar: "
        '
        'rodapeValorApagar
        '
        Me.rodapeValorApagar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorApagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorApagar.Name = "rodapeValorApagar"
        Me.rodapeValorApagar.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorApagar.Text = "0"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel27.Text = " Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorEntregue.Text = "0"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel28.Text = " Troco: "
        '
        'rodapeValorTroco
        '
        Me.rodapeValorTroco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTroco.ForeColor = System.Drawing.Color.Green
        Me.rodapeValorTroco.Name = "rodapeValorTroco"
        Me.rodapeValorTroco.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorTroco.Text = "0"
        '
        'ToolStripStatusLabel33
        '
        Me.ToolStripStatusLabel33.Name = "ToolStripStatusLabel33"
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel33.Text = "Caixa:"
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorCaixa.Text = "0"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel34.Text = "Banco:"
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(13, 17)
        Me.rodapeValorBanco.Text = "0"
        '
        'ToolStripStatusLabel35
        '
        Me.ToolStripStatusLabel35.Name = "ToolStripStatusLabel35"
        Me.ToolStripStatusLabel35.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel35.Text = "Kilapi:"
        '
        'rodapeValorKilapi
        '
        Me.rodapeValorKilapi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorKilapi.Name = "rodapeValorKilapi"
        Me.rodapeValorKilapi.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorKilapi.Text = "0"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel11.Text = "Prazo: "
        '
        'rodapePrazo
        '
        Me.rodapePrazo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrazo.ForeColor = System.Drawing.Color.Blue
        Me.rodapePrazo.Name = "rodapePrazo"
        Me.rodapePrazo.Size = New System.Drawing.Size(13, 17)
        Me.rodapePrazo.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel8.Text = "Prest: "
        '
        'rodapePrestacoes
        '
        Me.rodapePrestacoes.Name = "rodapePrestacoes"
        Me.rodapePrestacoes.Size = New System.Drawing.Size(13, 17)
        Me.rodapePrestacoes.Text = "0"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel22.Text = "CMV: "
        '
        'rodapeCMV
        '
        Me.rodapeCMV.Name = "rodapeCMV"
        Me.rodapeCMV.Size = New System.Drawing.Size(13, 17)
        Me.rodapeCMV.Text = "0"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 1
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(963, 707)
        Me.ReportViewer1.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.contentorRelatorio)
        Me.Panel1.Controls.Add(Me.ContentorEsquerda)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1271, 707)
        Me.Panel1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel1.Text = "Venda:"
        '
        'rodapeCodigoVenda
        '
        Me.rodapeCodigoVenda.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Size = New System.Drawing.Size(25, 17)
        Me.rodapeCodigoVenda.Text = "001"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel2.Text = "Via:"
        '
        'rodapeVia
        '
        Me.rodapeVia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVia.ForeColor = System.Drawing.Color.Green
        Me.rodapeVia.Name = "rodapeVia"
        Me.rodapeVia.Size = New System.Drawing.Size(34, 17)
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
        Me.rodapeTipoTesteOuReal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTipoTesteOuReal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTipoTesteOuReal.Name = "rodapeTipoTesteOuReal"
        Me.rodapeTipoTesteOuReal.Size = New System.Drawing.Size(34, 17)
        Me.rodapeTipoTesteOuReal.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel5.Text = "É Proforma:"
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
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel6.Text = "IdCli: "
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
        'rodape1
        '
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoVenda, Me.ToolStripStatusLabel7, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel20, Me.rodapeVendaPadrao, Me.ToolStripStatusLabel2, Me.rodapeVia, Me.ToolStripStatusLabel3, Me.rodapeNumeroModelo, Me.ToolStripStatusLabel4, Me.rodapeTipoTesteOuReal, Me.ToolStripStatusLabel5, Me.rodapeEhProforma, Me.ToolStripStatusLabel6, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel9, Me.rodapeApelidoCliente, Me.ToolStripStatusLabel15, Me.rodapeNIFCli, Me.ToolStripStatusLabel21, Me.rodapeTelefoneCliente, Me.ToolStripStatusLabel29, Me.rodapeCodigoDaVendaAberta, Me.ToolStripStatusLabel31, Me.rodapeCAE})
        Me.rodape1.Location = New System.Drawing.Point(0, 707)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(1271, 22)
        Me.rodape1.TabIndex = 1
        Me.rodape1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel20.Text = "É padrão: "
        '
        'rodapeVendaPadrao
        '
        Me.rodapeVendaPadrao.Name = "rodapeVendaPadrao"
        Me.rodapeVendaPadrao.Size = New System.Drawing.Size(35, 17)
        Me.rodapeVendaPadrao.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel9.Text = "Nome Cli: "
        '
        'rodapeApelidoCliente
        '
        Me.rodapeApelidoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelidoCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeApelidoCliente.Name = "rodapeApelidoCliente"
        Me.rodapeApelidoCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeApelidoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel15.Text = "NIF: "
        '
        'rodapeNIFCli
        '
        Me.rodapeNIFCli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNIFCli.ForeColor = System.Drawing.Color.Blue
        Me.rodapeNIFCli.Name = "rodapeNIFCli"
        Me.rodapeNIFCli.Size = New System.Drawing.Size(34, 17)
        Me.rodapeNIFCli.Text = "Vazio"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel21.Text = "Telefone: "
        '
        'rodapeTelefoneCliente
        '
        Me.rodapeTelefoneCliente.Name = "rodapeTelefoneCliente"
        Me.rodapeTelefoneCliente.Size = New System.Drawing.Size(35, 17)
        Me.rodapeTelefoneCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel29.Text = "Venda aberta: "
        '
        'rodapeCodigoDaVendaAberta
        '
        Me.rodapeCodigoDaVendaAberta.Name = "rodapeCodigoDaVendaAberta"
        Me.rodapeCodigoDaVendaAberta.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoDaVendaAberta.Text = "Vazio"
        '
        'ToolStripStatusLabel31
        '
        Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
        Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel31.Text = "CAE: "
        '
        'rodapeCAE
        '
        Me.rodapeCAE.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCAE.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCAE.Name = "rodapeCAE"
        Me.rodapeCAE.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCAE.Text = "Vazio"
        '
        'FrmVerProformaPS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1271, 729)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rodape1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmVerProformaPS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Emissão de factura"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContentorEsquerda.ResumeLayout(False)
        Me.ContentorEsquerdaTopoBaixo.ResumeLayout(False)
        Me.CnotentorTopoGeral.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.menuViatura.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.menuVer.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.textoEspacamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentorTopoTopo.ResumeLayout(False)
        Me.ContentorTopoTopo.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.contentorRelatorio.ResumeLayout(False)
        Me.contentorRelatorio.PerformLayout()
        Me.rodape5.ResumeLayout(False)
        Me.rodape5.PerformLayout()
        Me.rodape4.ResumeLayout(False)
        Me.rodape4.PerformLayout()
        Me.rodape3.ResumeLayout(False)
        Me.rodape3.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents contentorRelatorio As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ContentorEsquerdaRodape As System.Windows.Forms.Panel
    Friend WithEvents ContentorEsquerdaTopoBaixo As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CnotentorTopoGeral As System.Windows.Forms.Panel
    Friend WithEvents ContentorTopoTopo As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents menuVer As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents textoEspacamento As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents menuViatura As System.Windows.Forms.TabPage
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents menuCambiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoMudaNomeCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoMudaTipoCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents textoTituloZ3 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoTituloZ2 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoTituloZ1 As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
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
    Friend WithEvents rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeApelidoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents itemRecarregarDados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents textoComentarioZona3 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents textoComentarioZona2 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents textoComentarioZona1 As System.Windows.Forms.RichTextBox
    Friend WithEvents botaoGravarDadosDaViatura As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents botaoPecas As System.Windows.Forms.Button
    Friend WithEvents botaoServicos As System.Windows.Forms.Button
    Friend WithEvents AdicionarMateriaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdicionarServiçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaValidaTroco As System.Windows.Forms.Label
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents botaoConfirmar As System.Windows.Forms.Button
    Friend WithEvents legendaTotalAPagar As System.Windows.Forms.Label
    Friend WithEvents rodape3 As System.Windows.Forms.StatusStrip
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalSemIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel23 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel24 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalComIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel26 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorApagar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel27 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorEntregue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel28 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorTroco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape4 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCreditoActual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVolumeCredito As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCreditoClienteDisponivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVendaPadrao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel33 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel34 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel35 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorKilapi As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrazo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape5 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMoradaDoClienteXML As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEnderecoDeDescargaXML As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFormasDePagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrestacoes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip8 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel22 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCMV As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNIFCli As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTelefoneCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoDaVendaAberta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel31 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCAE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEnderecoLegivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel30 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTabelaDoModulo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel32 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVendaConcluida As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.Label
End Class
