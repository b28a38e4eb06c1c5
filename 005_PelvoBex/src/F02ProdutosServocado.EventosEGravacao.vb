' Edits a service stored as a product, or creates one when rodapeCodigoProduto holds "Novo".
' Loading fills the lists of exemption reasons, taxes and categories, then writes the chosen
' product into the fields. The tax, category and reason combos copy the values they look up into
' hidden rodape labels, which the save reads instead of the visible boxes. Changes to the name,
' price, warranty and combos rerun VALIDAR_TODOS_CAMPOS, which turns botaoAdicionar on or off. The
' save validates again and then adds or updates the product through pp. rodapeInalteravel, set
' while loading, stops edits to the name of a product already sold.
Imports Lanrobex
Partial Public Class F02ProdutosServocado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three lists are filled before the product is read, so the names it writes into the
    ''' combos can match entries already listed.
    ''' </summary>
    Sub F02ProdutosServocado_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        rodapeUsarCodigoManual.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_UsarCodigoManual.ToString
        rodapeUsarLeitor.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        PREPARAR_CAMPOS()
        LISTAR_MOTIVO_DE_ISENCAO()
        LISTAR_IMPOSTOS()
        LISTAR_MICRO_CATEGORIAS()
        BUSCAR_E_ESCREVER_UM_PRODUTO()
    End Sub
    ''' <summary>
    ''' The typed name is checked against the other products, leaving out the one whose code is on
    ''' screen. A duplicate turns the name red and starts the timer that blinks imagemValidaNome. A
    ''' unique name stops the timer, hides the icon and, for a product already sold, turns the name
    ''' blue.
    ''' </summary>
    Private Sub VERIFICAR_EXISTENCIA()
        Dim jaExiste As Boolean = ppdd.JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(rodapeCodigoProduto.Text, textoDesignacao.Text)
        Select Case jaExiste
            Case True
                textoDesignacao.ForeColor = Color.Red
                tempoNomeProduto.Enabled = True
                imagemValidaNome.Visible = True
            Case Else
                textoDesignacao.ForeColor = Color.Black
                tempoNomeProduto.Enabled = False
                ' rodapeInalteravel holds the text "True" or "False", and VB converts it to
                ' Boolean here.
                If rodapeInalteravel.Text Then textoDesignacao.ForeColor = Color.Blue
                imagemValidaNome.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Every keystroke in the name reruns the duplicate check and the validation.
    ''' </summary>
    Private Sub textoDesignacao_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoDesignacao.TextChanged
        VERIFICAR_EXISTENCIA()
        VALIDAR_TODOS_CAMPOS()
        VERIFICAR_EXISTENCIA()
    End Sub
    Private Sub tempoNomeProduto_Tick(sender As System.Object, e As System.EventArgs) Handles tempoNomeProduto.Tick
        ' TempoTempo80 is never reset, so the blink carries on from its last phase when the timer
        ' restarts: ticks 1, 2 and 3 show, hide and show the icon.
        TempoTempo80 += 1
        If TempoTempo80 Mod 2 = 1 Then
            imagemValidaNome.Visible = True
        Else
            imagemValidaNome.Visible = False
        End If
    End Sub
    Private Sub comboMicroCategoria_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboMicroCategoria.KeyPress
        ' Swallowing every key means this combo's text can only come from choosing an entry, so it
        ' stays a name the lookups can find.
        e.Handled = True
    End Sub
    Private Sub comboMetodo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub
    Private Sub comboImposto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboImposto.KeyPress
        e.Handled = True
    End Sub
    Private Sub comboMotivoIsencao_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles comboMotivoIsencao.KeyPress
        e.Handled = True
    End Sub

    Private Sub textoTempoDeGarantia_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoTempoDeGarantia.TextChanged
        ' The warranty must be numeric; the save turns it into an integer with CInt.
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ' A laundry service keeps no stock: the screen has no stock fields to show or hide.
    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_ESTOQUE()
    End Sub

    ' The service being edited, as read: the screen has no unit field, so the save keeps its unit.
    Private ServicoEmEdicao As Produto

    ''' <summary>
    ''' "Novo" in rodapeCodigoProduto opens an empty screen; any other text is the code of the
    ''' product to edit, whose values fill the fields.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_UM_PRODUTO()
        ' A new product has never been sold, so its name stays editable.
        If rodapeCodigoProduto.Text = "Novo" Then
            rodapeInalteravel.Text = "False"
            textoDesignacao.Focus()
        Else
            Dim oProduto As Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(rodapeCodigoProduto.Text, False)
            ' The product read is kept for the update, which reuses its wholesale unit fields.
            ServicoEmEdicao = oProduto
            comboMicroCategoria.Text = oProduto.Nome_Categoria
            rodapeCodigoCategoria.Text = oProduto.Codigo_Micro_Categoria
            rodapeExpira.Text = oProduto.Este_produto_Expira
            textoDesignacao.Text = oProduto.Designacao
            textoPrecoDeCompra1.Text = oProduto.Preco_de_Compra
            textoTempoDeGarantia.Text = oProduto.TempoDeGarantia
            textoCodigoManual.Text = oProduto.Codigo_Manual
            ' The tax and exemption fields are copied only when the regime is neither "REGIME
            ' SIMPLIFICADO" nor "REGIME DE EXCLUSÃO"; under those two regimes they keep what
            ' loading left.
            Dim Regime As String = UCase(NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
            If Regime <> "REGIME SIMPLIFICADO" And Regime <> "REGIME DE EXCLUSÃO" Then
                comboImposto.Text = oProduto.NomeDoImposto
                rodapeNomeDoImposto.Text = oProduto.NomeDoImposto
                rodapeCodigoCategoriaImposto.Text = oProduto.CodigoCategoriaImposto
                rodapeCodigoImpostoSige.Text = oProduto.CodigoDoImposto
                rodapeCodigoImpostoAGT.Text = oProduto.CodigoDoImpostoAGT
                rodapeTaxaImposto.Text = oProduto.Taxa_do_IVA
                rodapeValeIva.Text = oProduto.Vale_IVA
                comboMotivoIsencao.Text = oProduto.Nome_motivo
                rodapeCidgoMotivo.Text = oProduto.CodigoMotivo
                rodapeNomeMotivo.Text = oProduto.Nome_motivo
            End If
            ' A product already sold keeps its name (see textoDesignacao_KeyPress).
            rodapeInalteravel.Text = (Not pp.ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO(rodapeCodigoProduto.Text)).ToString
            If rodapeInalteravel.Text Then textoDesignacao.ForeColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Name (two characters at least), category, tax, exemption reason when the tax is "ISE",
    ''' price and warranty must be filled; the first one missing is named in LegendaValidacao.
    ''' Returns True when all are there.
    ''' </summary>
    Private Function VALIDAR_TODOS_CAMPOS() As Boolean
        ' Spaces don't count toward the name: "  a " trims to "a", length 1, so it is flagged.
        validaNome.Visible = textoDesignacao.Text.Trim.Length < 2
        validaCategoria.Visible = comboMicroCategoria.Text = ""
        validaTipoDeImposto.Visible = comboImposto.Text = ""
        ' An exemption reason is required only when the AGT tax code is "ISE", compared without
        ' regard to case.
        validaMotivoDeIsencao.Visible = comboMotivoIsencao.Text = "" And UCase(rodapeCodigoImpostoAGT.Text) = "ISE"
        ' The visible text is checked with its thousands dots still in it, while the save uses the
        ' dot-free copy in rodapePrecoDeCompra.
        validaPrecoDeCompra.Visible = Not Torvalor.Validar.PRECO_DE_PRODUTO(textoPrecoDeCompra1.Text)
        validaGarantia.Visible = Not IsNumeric(textoTempoDeGarantia.Text)
        Dim Mensagem As String = ""
        ' Every flag stays visible, but the ElseIf chain names only the first missing field, in
        ' the order name, category, tax, reason, price, warranty.
        If validaNome.Visible Then
            Mensagem = "Por favor, informe o nome do produto!"
        ElseIf validaCategoria.Visible Then
            Mensagem = "Por favor, informe a categoria!"
        ElseIf validaTipoDeImposto.Visible Then
            Mensagem = "Por favor, informe o tipo de imposto!"
        ElseIf validaMotivoDeIsencao.Visible Then
            Mensagem = "Por favor, informe o motivo de isenção!"
        ElseIf validaPrecoDeCompra.Visible Then
            Mensagem = "Por favor, informe o preço do serviço!"
        ElseIf validaGarantia.Visible Then
            Mensagem = "Por favor, informe  a garantia!"
        End If
        Dim Valido As Boolean = Mensagem = ""
        If Valido Then Mensagem = "Todos campos estão correctamente preenchidos!"
        LegendaValidacao.Text = Mensagem
        LegendaValidacao.ForeColor = If(Valido, Color.Green, Color.Red)
        ' The save button is usable only while every field passes.
        botaoAdicionar.Enabled = Valido
        Return Valido
    End Function

    ''' <summary>
    ''' Saves the service as a product: "Novo" adds it, any other code updates that product. The
    ''' price typed is the price of the service without tax; a service has no stock or barcode, a new
    ''' one takes the first unit listed, and one edited keeps the unit it has.
    ''' </summary>
    Private Sub CADASTRAR_OU_EDITAR()
        ' "Vazio" is the marker comboImposto leaves when an "ISE" tax is chosen and no reason has
        ' been picked yet; the comparison ignores case.
        If UCase(rodapeCidgoMotivo.Text) = "VAZIO" Or UCase(rodapeNomeMotivo.Text) = "VAZIO" Then
            MessageBox.Show("Por favor, seleccione o Motivo de Isenção de imposto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Price and tax rate come from the hidden labels: the price without thousands dots and the
        ' rate copied from the chosen tax.
        Dim Preco As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(rodapePrecoDeCompra.Text, 4)
        Dim TaxaImposto As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaImposto.Text, 4)
        ' The costing method is not on the screen; it comes from the settings.
        Dim Metodo As String = NÓS_GOSTAMOS.DE_EXPOSICAO.M1_Metodo_de_Custeio_Padrão
        ' Only the text "True", in any case, marks the category as expiring; any other text gives
        ' False.
        Dim Expira As Boolean = UCase(rodapeExpira.Text) = "TRUE"
        Dim Gravou As Boolean
        If rodapeCodigoProduto.Text = "Novo" Then
            ' The duplicate name is checked again at save time, with "Novo" as the code to leave
            ' out.
            If pp.JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(rodapeCodigoProduto.Text, textoDesignacao.Text) Then
                MessageBox.Show("Este produto já existe no sistema!")
                Exit Sub
            End If
            ' A new service is counted in the first unit listed: the product readers join every product to its unit.
            Dim Unidade As Torvalor.UniversalForms.UnidadeProduto = If(Torvalor.UniversalForms.UnidadeProduto.Listar_Todas_Categorias(dalbenia.String_de_Conexao).FirstOrDefault(), New Torvalor.UniversalForms.UnidadeProduto With {.Codigo_Unidade = "", .Designacao = "", .Abreviatura = ""})
            ' The same Preco goes into both price arguments, quantity is 1, and the stock values
            ' and barcode are zero or empty.
            Dim Codigo As String = pp.ADICIONAR1(rodapeCodigoCategoriaImposto.Text, textoDesignacao.Text, Preco, rodapeCodigoCategoria.Text, Unidade.Codigo_Unidade, 1, 0, 0, "", 0, Metodo, "", rodapeNomeCriterio.Text, rodapeCodigoCriterio.Text, CBool(rodapeValeIva.Text), False, 0, "", "", Preco, False, 0, rodapeDescontoUnidade.Text, TaxaImposto, rodapeCidgoMotivo.Text, rodapeNomeMotivo.Text, rodapeCodigoImpostoSige.Text, CInt(textoTempoDeGarantia.Text), rodapeNomeDoImposto.Text, rodapeCodigoImpostoAGT.Text, "Novo", False, Expira, comboMicroCategoria.Text, Unidade.Designacao, Unidade.Abreviatura, Now.Date)
            ' The add returns "Vazio" when nothing was saved; this exact text, with matching case,
            ' counts as a failure.
            Gravou = Codigo <> "Vazio"
        Else
            ' ServicoEmEdicao is filled only by loading a non-"Novo" code, and this branch needs
            ' it for the unit code, quantity and names.
            Dim S As Produto = ServicoEmEdicao
            Gravou = pp.Actualiar(rodapeCodigoCategoriaImposto.Text, rodapeCodigoCategoria.Text, rodapeCodigoProduto.Text, textoDesignacao.Text, S.Codigo_Unidade_Grossista, S.QuantidadeGrossista, 0, 0, "", Preco, 0, "", Metodo, rodapeNomeCriterio.Text, rodapeCodigoCriterio.Text, rodapeValeIva.Text, False, 0, "", "", Preco, False, 0, rodapeDescontoUnidade.Text, TaxaImposto, rodapeCidgoMotivo.Text, rodapeNomeMotivo.Text, rodapeCodigoImpostoSige.Text, CInt(textoTempoDeGarantia.Text), rodapeNomeDoImposto.Text, rodapeCodigoImpostoAGT.Text, textoCodigoManual.Text, 0, Expira, comboMicroCategoria.Text, S.Nome_Unidade, S.Nome_Unidade_Abreviada)
        End If
        ' A success closes the form; a failure leaves it open so the data can be corrected.
        If Gravou Then
            MessageBox.Show("Dados gravados com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show(EU2.Adjectivo & "Lamentamos: Não foi possível concluir a operação!" & vbNewLine & "Revise os dados e tente novamente", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ' Validation runs once more just before saving.
        If VALIDAR_TODOS_CAMPOS() Then CADASTRAR_OU_EDITAR()
    End Sub

    ' "Cancelar": closes without saving.
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the category screen of the level the settings name, with the code of the moment reset
    ''' to "VAZIO"; a category saved there is then chosen in the list.
    ''' </summary>
    Private Sub botaoNovaMicroCategoria_Click(sender As Object, e As EventArgs) Handles botaoNovaMicroCategoria.Click
        ' If the shared code cannot be reset to "VAZIO", the shortcut is refused and no category
        ' screen opens.
        If Torvalor.UniversalForms.Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO("VAZIO") Then
            Dim Conexao As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Dim EmTeste As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            Dim Nivel As Integer = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias
            ' Levels 1, 2 and 3 each open their own category form with the same three values; any
            ' other level shows an error, yet the list below is still refreshed.
            If Nivel = 1 Then
                Dim fp As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN1
                fp.rodapeCodigoMicroCategoria.Text = "Novo"
                fp.rodapeStringDeConexao.Text = Conexao
                fp.rodapeEstamosEmTeste.Text = EmTeste
                fp.ShowDialog()
            ElseIf Nivel = 2 Then
                Dim fp As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN2
                fp.rodapeCodigoMicroCategoria.Text = "Novo"
                fp.rodapeStringDeConexao.Text = Conexao
                fp.rodapeEstamosEmTeste.Text = EmTeste
                fp.ShowDialog()
            ElseIf Nivel = 3 Then
                Dim fp As New Torvalor.UniversalForms.F02MicroCategoriaN3
                fp.rodapeCodigoMicroCategoria.Text = "Novo"
                fp.rodapeStringDeConexao.Text = Conexao
                fp.rodapeEstamosEmTeste.Text = EmTeste
                fp.ShowDialog()
            Else
                MessageBox.Show("Nível de categoria inválido!")
            End If
            ' The list is refilled before the new code is written, so a category just saved is
            ' already among the entries.
            LISTAR_MICRO_CATEGORIAS()
            Dim CodigoMomentaneo As String = Torvalor.UniversalForms.Aplicacao.BUSCAR_CODIGO_DO_MOMENTO()
            ' A "VAZIO" code, in any case, means nothing was saved, and the combo is left as it
            ' was.
            If UCase(CodigoMomentaneo) <> "VAZIO" Then comboMicroCategoria.Text = CodigoMomentaneo
        Else
            MessageBox.Show("Lamentamos, mas não é possível usar este atalho" & vbCrLf & "Pode registar categorias, no menu Categorias de Produtos!", "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ' The tax is looked up by the name chosen; an exempt tax ("ISE") asks for a reason, any other
    ' takes the default reason of VAT.
    Private Sub comboImposto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboImposto.SelectedIndexChanged
        ' The chosen tax is looked up by its name, and its codes, rate and description go to the
        ' hidden labels that the save reads.
        Dim c As Lanrobex.Imposto = ii.BUSCAR_UM_IMPOSTO_POR_NOME(comboImposto.Text)
        rodapeCodigoCategoriaImposto.Text = c.CodigoCategoriaImposto
        rodapeTaxaImposto.Text = c.TaxaDoImposto
        rodapeCodigoImpostoSige.Text = c.CodigoDoImpostoJalnevan1
        rodapeCodigoImpostoAGT.Text = c.CodigoDoImpostoAGT1
        rodapeNomeDoImposto.Text = c.DescricaoDoImposto
        ' An exempt tax clears the reason, marks it "Vazio", enables the reason list and sets
        ' rodapeValeIva to "False". Any other tax fills in the default VAT reason, locks the combo
        ' and sets rodapeValeIva to "True".
        If c.CodigoDoImpostoAGT1 = "ISE" Then
            LISTAR_MOTIVO_DE_ISENCAO()
            comboMotivoIsencao.Text = ""
            rodapeCidgoMotivo.Text = "Vazio"
            rodapeNomeMotivo.Text = "Vazio"
            comboMotivoIsencao.Enabled = True
            rodapeValeIva.Text = "False"
        Else
            Dim M As Lanrobex.MotivoDeIsencao = mi.BUSCAR_MOTIVO_PADRAO_do_iva()
            comboMotivoIsencao.Text = M.DescricaoCompleta
            rodapeCidgoMotivo.Text = M.Codigo_motivo
            rodapeNomeMotivo.Text = M.DescricaoCompleta
            comboMotivoIsencao.Enabled = False
            rodapeValeIva.Text = "True"
        End If
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub comboMicroCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMicroCategoria.SelectedIndexChanged
        ' The category is looked up by name, and its code and expiry flag are stored for the save.
        Dim Categoria As Torvalor.UniversalForms.ProdutoMicroCategoria22 = mc.Busca_uma_Categoria_Por_Nome1(comboMicroCategoria.Text)
        rodapeCodigoCategoria.Text = Categoria.Codigo_micro_Categoria
        rodapeExpira.Text = Categoria.Expira
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub comboMotivoIsencao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMotivoIsencao.SelectedIndexChanged
        Dim Regime As String = UCase(NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
        ' Under the transitional regime and the VAT non-subjection regime the reason labels are
        ' left as they are; only the validation runs.
        If Regime <> "REGIME TRANSITÓRIO" And Regime <> "REGIME DE NÃO SUJEIÇÃO AO IVA" Then
            Dim Motivo As Lanrobex.MotivoDeIsencao = mi.BUSCAR_UM_MOTIVO_POR_NOME(comboMotivoIsencao.Text)
            rodapeNomeMotivo.Text = Motivo.DescricaoCompleta
            rodapeCidgoMotivo.Text = Motivo.Codigo_motivo
        End If
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ' While rodapeInalteravel is True (units already sold) the name takes no key.
    Private Sub textoDesignacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoDesignacao.KeyPress
        ' The message repeats on every key pressed while the name is locked.
        If rodapeInalteravel.Text Then
            e.Handled = True
            Dim mensa1 As String = "Não é permitido alterar o nome do produto com unidades já vendidas."
            Dim mensa2 As String = "Conforme o Decreto Presidencial nº 312/18 (Sobre o regime jurídico"
            Dim mensa3 As String = "de submissão electrónica dos elementos contabilísticos dos contribuintes"
            MessageBox.Show(mensa1 & vbCrLf & mensa2 & vbCrLf & mensa3, "JALNEVAN/Notificação de segurança", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ' The price typed goes to rodapePrecoDeCompra without thousands dots; empty text is "0".
    Private Sub textoPrecoDeCompra1_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoDeCompra1.TextChanged
        ' "1.250,50" becomes "1250,50" in rodapePrecoDeCompra; an empty box stores "0".
        If textoPrecoDeCompra1.Text.Length > 0 Then
            rodapePrecoDeCompra.Text = textoPrecoDeCompra1.Text.Replace(".", "")
        Else
            rodapePrecoDeCompra.Text = "0"
        End If
        VALIDAR_TODOS_CAMPOS()
    End Sub
End Class
