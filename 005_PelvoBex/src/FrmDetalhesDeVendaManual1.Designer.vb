<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDetalhesDeVendaManual1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDetalhesDeVendaManual1))
        Me.comboProduto = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoPrecoSemDescontoSemIVA = New System.Windows.Forms.TextBox()
        Me.textoDescontoComercialUnitario = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoTaxaDoIva = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoQuantidade = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel37 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.botaoConfirmarSo = New System.Windows.Forms.Button()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoSemDescontoSemImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontodeUmProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIvaUnitario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RODAPE1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeGarantia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.legendaPrecoComDescontoSemIVA = New System.Windows.Forms.Label()
        Me.legendaIvaUnitario = New System.Windows.Forms.Label()
        Me.legendaTotalComDescontoSemIVA = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.legendaIvaTotal = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.legendaTotalComDescontoComIVA = New System.Windows.Forms.Label()
        Me.botaoCancelar = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataRegisto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoSemImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValeIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoComIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape6.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.RODAPE1.SuspendLayout()
        Me.SuspendLayout()
        '
        'comboProduto
        '
        Me.comboProduto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboProduto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboProduto.BackColor = System.Drawing.SystemColors.Info
        Me.comboProduto.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProduto.FormattingEnabled = True
        Me.comboProduto.Location = New System.Drawing.Point(0, 24)
        Me.comboProduto.Name = "comboProduto"
        Me.comboProduto.Size = New System.Drawing.Size(591, 28)
        Me.comboProduto.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 26)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Preço Unitário:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoPrecoSemDescontoSemIVA
        '
        Me.textoPrecoSemDescontoSemIVA.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoSemDescontoSemIVA.Location = New System.Drawing.Point(8, 88)
        Me.textoPrecoSemDescontoSemIVA.Name = "textoPrecoSemDescontoSemIVA"
        Me.textoPrecoSemDescontoSemIVA.Size = New System.Drawing.Size(153, 26)
        Me.textoPrecoSemDescontoSemIVA.TabIndex = 4
        Me.textoPrecoSemDescontoSemIVA.Text = "0"
        Me.textoPrecoSemDescontoSemIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textoDescontoComercialUnitario
        '
        Me.textoDescontoComercialUnitario.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescontoComercialUnitario.Location = New System.Drawing.Point(171, 88)
        Me.textoDescontoComercialUnitario.Name = "textoDescontoComercialUnitario"
        Me.textoDescontoComercialUnitario.Size = New System.Drawing.Size(147, 26)
        Me.textoDescontoComercialUnitario.TabIndex = 6
        Me.textoDescontoComercialUnitario.Text = "0"
        Me.textoDescontoComercialUnitario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(171, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 26)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Desc. Com. Un:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTaxaDoIva
        '
        Me.textoTaxaDoIva.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxaDoIva.Location = New System.Drawing.Point(453, 88)
        Me.textoTaxaDoIva.Name = "textoTaxaDoIva"
        Me.textoTaxaDoIva.Size = New System.Drawing.Size(120, 26)
        Me.textoTaxaDoIva.TabIndex = 8
        Me.textoTaxaDoIva.Text = "0"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(453, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 26)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Taxa do IVA:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoQuantidade
        '
        Me.textoQuantidade.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoQuantidade.Location = New System.Drawing.Point(324, 88)
        Me.textoQuantidade.Name = "textoQuantidade"
        Me.textoQuantidade.Size = New System.Drawing.Size(106, 26)
        Me.textoQuantidade.TabIndex = 12
        Me.textoQuantidade.Text = "1"
        Me.textoQuantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(324, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 26)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Quantidade:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rodape6
        '
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel37, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel2, Me.rodapeCodigoVenda, Me.ToolStripStatusLabel1, Me.rodapeEstoque, Me.ToolStripStatusLabel7, Me.rodapeDataRegisto, Me.rodapeValeIva, Me.ToolStripStatusLabel9})
        Me.Rodape6.Location = New System.Drawing.Point(0, 405)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(596, 22)
        Me.Rodape6.TabIndex = 240
        Me.Rodape6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel37
        '
        Me.ToolStripStatusLabel37.Name = "ToolStripStatusLabel37"
        Me.ToolStripStatusLabel37.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel37.Text = "Produto: "
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoProduto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoProduto.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel2.Text = " Venda: "
        '
        'rodapeCodigoVenda
        '
        Me.rodapeCodigoVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoVenda.Text = "Vazio"
        '
        'botaoConfirmarSo
        '
        Me.botaoConfirmarSo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoConfirmarSo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoConfirmarSo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoConfirmarSo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfirmarSo.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoConfirmarSo.ForeColor = System.Drawing.Color.Green
        Me.botaoConfirmarSo.Image = CType(resources.GetObject("botaoConfirmarSo.Image"), System.Drawing.Image)
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(324, 319)
        Me.botaoConfirmarSo.Name = "botaoConfirmarSo"
        Me.botaoConfirmarSo.Size = New System.Drawing.Size(128, 36)
        Me.botaoConfirmarSo.TabIndex = 241
        Me.botaoConfirmarSo.Text = "Confirmar"
        Me.botaoConfirmarSo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConfirmarSo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoConfirmarSo.UseVisualStyleBackColor = True
        '
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.rodapePrecoSemDescontoSemImposto, Me.ToolStripStatusLabel3, Me.rodapeDescontodeUmProduto, Me.ToolStripStatusLabel8, Me.rodapePrecoComDescontoSemImposto, Me.ToolStripStatusLabel5, Me.rodapeTaxaIva, Me.ToolStripStatusLabel6, Me.rodapeIvaUnitario, Me.ToolStripStatusLabel18, Me.rodapePrecoComDescontoComIVA})
        Me.rodape2.Location = New System.Drawing.Point(0, 383)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(596, 22)
        Me.rodape2.TabIndex = 242
        Me.rodape2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel4.Text = "P. bruto: "
        '
        'rodapePrecoSemDescontoSemImposto
        '
        Me.rodapePrecoSemDescontoSemImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoSemDescontoSemImposto.ForeColor = System.Drawing.Color.Red
        Me.rodapePrecoSemDescontoSemImposto.Name = "rodapePrecoSemDescontoSemImposto"
        Me.rodapePrecoSemDescontoSemImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoSemDescontoSemImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel3.Text = "D. U: "
        '
        'rodapeDescontodeUmProduto
        '
        Me.rodapeDescontodeUmProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontodeUmProduto.Name = "rodapeDescontodeUmProduto"
        Me.rodapeDescontodeUmProduto.Size = New System.Drawing.Size(14, 17)
        Me.rodapeDescontodeUmProduto.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel5.Text = " Taxa Iva:"
        '
        'rodapeTaxaIva
        '
        Me.rodapeTaxaIva.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaIva.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeTaxaIva.Name = "rodapeTaxaIva"
        Me.rodapeTaxaIva.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTaxaIva.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel6.Text = " Iva Un:"
        '
        'rodapeIvaUnitario
        '
        Me.rodapeIvaUnitario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIvaUnitario.ForeColor = System.Drawing.Color.Red
        Me.rodapeIvaUnitario.Name = "rodapeIvaUnitario"
        Me.rodapeIvaUnitario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIvaUnitario.Text = "Vazio"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(177, 26)
        Me.Label6.TabIndex = 243
        Me.Label6.Text = "IVA Unitário:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RODAPE1
        '
        Me.RODAPE1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RODAPE1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.rodapeGarantia, Me.ToolStripStatusLabel12, Me.rodapeCodigoImposto, Me.ToolStripStatusLabel11, Me.rodapeNomeImposto, Me.ToolStripStatusLabel13, Me.rodapeMotivo, Me.ToolStripStatusLabel15, Me.rodapeCodigoMotivo, Me.ToolStripStatusLabel14, Me.rodapeCodigoUnidade, Me.ToolStripStatusLabel16, Me.rodapeCodigoCategoriaImposto})
        Me.RODAPE1.Location = New System.Drawing.Point(0, 361)
        Me.RODAPE1.Name = "RODAPE1"
        Me.RODAPE1.Size = New System.Drawing.Size(596, 22)
        Me.RODAPE1.TabIndex = 245
        Me.RODAPE1.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel10.Text = "Garantia: "
        '
        'rodapeGarantia
        '
        Me.rodapeGarantia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeGarantia.ForeColor = System.Drawing.Color.Red
        Me.rodapeGarantia.Name = "rodapeGarantia"
        Me.rodapeGarantia.Size = New System.Drawing.Size(36, 17)
        Me.rodapeGarantia.Text = "Vazio"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel12.Text = "IdImposto: "
        '
        'rodapeCodigoImposto
        '
        Me.rodapeCodigoImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImposto.Name = "rodapeCodigoImposto"
        Me.rodapeCodigoImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel11.Text = "NomeImposto:"
        '
        'rodapeNomeImposto
        '
        Me.rodapeNomeImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeImposto.Name = "rodapeNomeImposto"
        Me.rodapeNomeImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNomeImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel13.Text = " Motivo: "
        '
        'rodapeMotivo
        '
        Me.rodapeMotivo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMotivo.Name = "rodapeMotivo"
        Me.rodapeMotivo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel15.Text = "IdMotivo:"
        '
        'rodapeCodigoMotivo
        '
        Me.rodapeCodigoMotivo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMotivo.Name = "rodapeCodigoMotivo"
        Me.rodapeCodigoMotivo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel14.Text = "Unidade: "
        '
        'rodapeCodigoUnidade
        '
        Me.rodapeCodigoUnidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoUnidade.Name = "rodapeCodigoUnidade"
        Me.rodapeCodigoUnidade.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoUnidade.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel16.Text = "CatImp:"
        '
        'rodapeCodigoCategoriaImposto
        '
        Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
        Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 26)
        Me.Label7.TabIndex = 248
        Me.Label7.Text = "Preço Un. líquido:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaPrecoComDescontoSemIVA
        '
        Me.legendaPrecoComDescontoSemIVA.BackColor = System.Drawing.Color.White
        Me.legendaPrecoComDescontoSemIVA.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoComDescontoSemIVA.Location = New System.Drawing.Point(191, 129)
        Me.legendaPrecoComDescontoSemIVA.Name = "legendaPrecoComDescontoSemIVA"
        Me.legendaPrecoComDescontoSemIVA.Size = New System.Drawing.Size(382, 26)
        Me.legendaPrecoComDescontoSemIVA.TabIndex = 249
        Me.legendaPrecoComDescontoSemIVA.Text = "0,00"
        Me.legendaPrecoComDescontoSemIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaIvaUnitario
        '
        Me.legendaIvaUnitario.BackColor = System.Drawing.Color.White
        Me.legendaIvaUnitario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIvaUnitario.Location = New System.Drawing.Point(190, 201)
        Me.legendaIvaUnitario.Name = "legendaIvaUnitario"
        Me.legendaIvaUnitario.Size = New System.Drawing.Size(383, 26)
        Me.legendaIvaUnitario.TabIndex = 250
        Me.legendaIvaUnitario.Text = "000"
        Me.legendaIvaUnitario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalComDescontoSemIVA
        '
        Me.legendaTotalComDescontoSemIVA.BackColor = System.Drawing.Color.White
        Me.legendaTotalComDescontoSemIVA.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalComDescontoSemIVA.Location = New System.Drawing.Point(191, 164)
        Me.legendaTotalComDescontoSemIVA.Name = "legendaTotalComDescontoSemIVA"
        Me.legendaTotalComDescontoSemIVA.Size = New System.Drawing.Size(382, 26)
        Me.legendaTotalComDescontoSemIVA.TabIndex = 252
        Me.legendaTotalComDescontoSemIVA.Text = "0,00"
        Me.legendaTotalComDescontoSemIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(177, 26)
        Me.Label9.TabIndex = 251
        Me.Label9.Text = "Preço Total Líq:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaIvaTotal
        '
        Me.legendaIvaTotal.BackColor = System.Drawing.Color.White
        Me.legendaIvaTotal.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIvaTotal.Location = New System.Drawing.Point(190, 227)
        Me.legendaIvaTotal.Name = "legendaIvaTotal"
        Me.legendaIvaTotal.Size = New System.Drawing.Size(383, 26)
        Me.legendaIvaTotal.TabIndex = 254
        Me.legendaIvaTotal.Text = "000"
        Me.legendaIvaTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(177, 26)
        Me.Label10.TabIndex = 253
        Me.Label10.Text = "IVA Total:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 268)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(177, 26)
        Me.Label11.TabIndex = 258
        Me.Label11.Text = "Preço total C/IVA:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalComDescontoComIVA
        '
        Me.legendaTotalComDescontoComIVA.BackColor = System.Drawing.Color.White
        Me.legendaTotalComDescontoComIVA.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalComDescontoComIVA.Location = New System.Drawing.Point(190, 268)
        Me.legendaTotalComDescontoComIVA.Name = "legendaTotalComDescontoComIVA"
        Me.legendaTotalComDescontoComIVA.Size = New System.Drawing.Size(383, 26)
        Me.legendaTotalComDescontoComIVA.TabIndex = 259
        Me.legendaTotalComDescontoComIVA.Text = "000"
        Me.legendaTotalComDescontoComIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoCancelar
        '
        Me.botaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoCancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCancelar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCancelar.ForeColor = System.Drawing.Color.Red
        Me.botaoCancelar.Image = CType(resources.GetObject("botaoCancelar.Image"), System.Drawing.Image)
        Me.botaoCancelar.Location = New System.Drawing.Point(199, 319)
        Me.botaoCancelar.Name = "botaoCancelar"
        Me.botaoCancelar.Size = New System.Drawing.Size(119, 36)
        Me.botaoCancelar.TabIndex = 260
        Me.botaoCancelar.Text = "Cancelar"
        Me.botaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoCancelar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(596, 21)
        Me.Label4.TabIndex = 261
        Me.Label4.Text = "Seleccione o produto:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel1.Text = "Estoque: "
        '
        'rodapeEstoque
        '
        Me.rodapeEstoque.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoque.ForeColor = System.Drawing.Color.Red
        Me.rodapeEstoque.Name = "rodapeEstoque"
        Me.rodapeEstoque.Size = New System.Drawing.Size(36, 17)
        Me.rodapeEstoque.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel7.Text = "Data: "
        '
        'rodapeDataRegisto
        '
        Me.rodapeDataRegisto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataRegisto.Name = "rodapeDataRegisto"
        Me.rodapeDataRegisto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDataRegisto.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(89, 17)
        Me.ToolStripStatusLabel8.Text = "P. C/Desconto: "
        '
        'rodapePrecoComDescontoSemImposto
        '
        Me.rodapePrecoComDescontoSemImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoSemImposto.Name = "rodapePrecoComDescontoSemImposto"
        Me.rodapePrecoComDescontoSemImposto.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrecoComDescontoSemImposto.Text = "0"
        '
        'rodapeValeIva
        '
        Me.rodapeValeIva.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValeIva.Name = "rodapeValeIva"
        Me.rodapeValeIva.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValeIva.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel9.Text = "Vala Iva: "
        '
        'rodapePrecoComDescontoComIVA
        '
        Me.rodapePrecoComDescontoComIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoComIVA.Name = "rodapePrecoComDescontoComIVA"
        Me.rodapePrecoComDescontoComIVA.Size = New System.Drawing.Size(36, 17)
        Me.rodapePrecoComDescontoComIVA.Text = "Vazio"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripStatusLabel18.Text = "P. Un. Final: "
        '
        'FrmDetalhesDeVendaManual1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(596, 427)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.botaoCancelar)
        Me.Controls.Add(Me.legendaTotalComDescontoComIVA)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.legendaIvaTotal)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.legendaTotalComDescontoSemIVA)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.legendaIvaUnitario)
        Me.Controls.Add(Me.legendaPrecoComDescontoSemIVA)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.RODAPE1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.rodape2)
        Me.Controls.Add(Me.botaoConfirmarSo)
        Me.Controls.Add(Me.Rodape6)
        Me.Controls.Add(Me.textoQuantidade)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.textoTaxaDoIva)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoDescontoComercialUnitario)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoPrecoSemDescontoSemIVA)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.comboProduto)
        Me.Name = "FrmDetalhesDeVendaManual1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ADICIONANDO PRODUTOS NO CEXTO"
        Me.Rodape6.ResumeLayout(False)
        Me.Rodape6.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.RODAPE1.ResumeLayout(False)
        Me.RODAPE1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents comboProduto As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoPrecoSemDescontoSemIVA As System.Windows.Forms.TextBox
    Friend WithEvents textoDescontoComercialUnitario As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoTaxaDoIva As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoQuantidade As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Rodape6 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel37 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoConfirmarSo As System.Windows.Forms.Button
    Friend WithEvents rodape2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoSemDescontoSemImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDescontodeUmProduto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIvaUnitario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RODAPE1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeGarantia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoMotivo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoUnidade As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoComDescontoSemIVA As System.Windows.Forms.Label
    Friend WithEvents legendaIvaUnitario As System.Windows.Forms.Label
    Friend WithEvents legendaTotalComDescontoSemIVA As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents legendaIvaTotal As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalComDescontoComIVA As System.Windows.Forms.Label
    Friend WithEvents botaoCancelar As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstoque As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataRegisto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoSemImposto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValeIva As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapePrecoComDescontoComIVA As System.Windows.Forms.ToolStripStatusLabel

End Class
