' Handles the events of the product form. Combo selections and text edits copy looked-up codes and
' cleaned numbers into the hidden rodape labels, which hold the state the other methods share.
' Most value-change handlers end by calling VALIDAR_TODOS_CAMPOS, so validation is rerun after
' each edit. A product counts as new when rodapeCodigoProduto reads "NOVO" in any case, and only
' then can initial stock and an expiry date be entered. The shortcut buttons reset the
' application's momentary code to "VAZIO", open a modal dialog, reload the list and select the
' code read back if it is no longer "VAZIO".
Imports Lanrobex.Funcoes

Partial Public Class F02ProdutosPro17
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the chosen category's code and expiry flag in the footer labels and sets which expiry
    ''' widgets are shown. The date picker appears only for an expiring category, a new product and
    ''' a positive initial stock. For example, with code "Novo" and stock "5" it is shown, but stock
    ''' "0", text that is not a number, or an existing product code hides it.
    ''' </summary>
    Private Sub comboMicroCategoria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMicroCategoria.SelectedIndexChanged

        ' Text that is not numeric leaves this False, so CDbl is only reached for numeric input.
        Dim StockIconformeInserido As Boolean = False
        If IsNumeric(textoStockInicial.Text) Then
            StockIconformeInserido = CDbl(textoStockInicial.Text) > 0
        End If
        ' UCase makes "Novo", "novo" and "NOVO" all count as a new product.
        Dim estamos_registrar_um_novo_produto As Boolean = UCase(rodapeCodigoProduto.Text) = "NOVO"
        Dim mc55 As New Torvalor.UniversalForms.ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        mc55 = mc.Busca_uma_Categoria_Por_Nome1(comboMicroCategoria.Text)
        rodapeCodigoCategoria.Text = mc55.Codigo_micro_Categoria
        ' Keeps the expiry flag as text in rodapeExpira, so other methods can read it without
        ' repeating the lookup.
        Me.rodapeExpira.Text = mc55.Expira

        If mc55.Expira Then
            legendaExpiraveis.Visible = True
            legendaExpiraveis.Text = "Produtos desta categoria expiram"

            ' Both flags must hold. An existing product has its stock entered elsewhere, so it
            ' never gets an expiry date here.
            textoDataExpiracao.Visible = estamos_registrar_um_novo_produto And StockIconformeInserido
            legendaDataExpiracao.Visible = estamos_registrar_um_novo_produto And StockIconformeInserido
        Else
            ' The legend stays visible in both branches; only its wording changes.
            legendaExpiraveis.Visible = True
            legendaExpiraveis.Text = "Produtos desta categoria não expiram"

            textoDataExpiracao.Visible = False
            legendaDataExpiracao.Visible = False
        End If

        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' Opens the modal category dialog for the configured category level. The values 1, 2 and 3
    ''' each pick a different dialog form, and any other value only shows the invalid-level message.
    ''' Each dialog receives "Novo" as its code, the current connection string and the test flag.
    ''' ShowDialog blocks, so the caller's list reload runs only after the dialog closes.
    ''' </summary>
    Private Sub BUSCAR_UMA_CATEGORIA(ByVal Nivel50 As String)
        Dim mudanca_de_lugar As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim Estamosemteste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Nivel50 is a String compared with integer literals, so VB converts it to a number for
        ' each comparison.
        If Nivel50 = 1 Then
            Dim fp As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN1
            fp.rodapeCodigoMicroCategoria.Text = "Novo"
            fp.rodapeStringDeConexao.Text = mudanca_de_lugar
            fp.rodapeEstamosEmTeste.Text = Estamosemteste
            fp.ShowDialog()
        ElseIf Nivel50 = 2 Then
            Dim fp As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN2
            fp.rodapeCodigoMicroCategoria.Text = "Novo"
            fp.rodapeStringDeConexao.Text = mudanca_de_lugar
            fp.rodapeEstamosEmTeste.Text = Estamosemteste
            fp.ShowDialog()
        ElseIf Nivel50 = 3 Then
            Dim fp As New Torvalor.UniversalForms.F02MicroCategoriaN3
            fp.rodapeCodigoMicroCategoria.Text = "Novo"
            fp.rodapeStringDeConexao.Text = mudanca_de_lugar
            fp.rodapeEstamosEmTeste.Text = Estamosemteste
            fp.ShowDialog()
        Else
            MessageBox.Show("Nível de categoria inválido!")
        End If
    End Sub

    ''' <summary>
    ''' Resets the momentary code to "VAZIO" before opening the category dialog, so a code left over
    ''' from an earlier dialog is not taken as new. If the reset reports failure, only the warning
    ''' is shown and the dialog is not opened.
    ''' </summary>
    Private Sub botaoNovaMicroCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovaMicroCategoria.Click
        Dim actualizamos As Boolean = Lanrobex.Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO("VAZIO")
        If actualizamos Then
            BUSCAR_UMA_CATEGORIA(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias)
            ' The list is reloaded before the combo text is set, so a newly added category is
            ' among the items when it is selected.
            LISTAR_MICRO_CATEGORIAS()

            Dim codigo_momentaneo As String = Lanrobex.Aplicacao.BUSCAR_CODIGO_DO_MOMENTO()
            If UCase(codigo_momentaneo) <> "VAZIO" Then
                comboMicroCategoria.Text = codigo_momentaneo
            End If
        Else
            Dim linha01, linha02, linha03 As String
            linha01 = "Lamentamos, mas não é possível osar este atalho"
            linha02 = "Pode regista categorias, no menu Categorias de Produtos!"
            linha03 = linha01 & vbCrLf & linha02 & vbCrLf
            MessageBox.Show(linha03, "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' The unit's code is looked up by its name and written to rodapeCodigoUnidade, and the full
    ''' unit record is then fetched by that code. That order matters, because the second lookup
    ''' reads the label the first one just filled.
    ''' </summary>
    Private Sub comboUnidadeGrossista_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboUnidadeGrossista.SelectedIndexChanged

        rodapeCodigoUnidade.Text = Torvalor.UniversalForms.UnidadeProduto.BUSCAR_CODIGO_DE_UMA_UNIDADE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, comboUnidadeGrossista.Text)
        Dim undd As New Torvalor.UniversalForms.UnidadeProduto

        Dim und55 As Torvalor.UniversalForms.UnidadeProduto
        und55 = New Torvalor.UniversalForms.UnidadeProduto
        und55 = Torvalor.UniversalForms.UnidadeProduto.BUSCAR_UMA_UNIDADE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Me.rodapeCodigoUnidade.Text)

        roapeApeidoUnidade.Text = und55.Abreviatura

        Dim x As String = UCase(comboUnidadeGrossista.Text)
        ' Either way the pack quantity goes back to 1. It is only locked for plain unit names,
        ' e.g. "Unidades", where one pack is one item; "Caixa" leaves it editable.
        If x = "UN" Or x = "UNIDADE" Or x = "UNIDADES" Then
            textoQuantidadeGrossista.Text = "1"
            textoQuantidadeGrossista.Enabled = False
        Else
            textoQuantidadeGrossista.Text = "1"
            textoQuantidadeGrossista.Enabled = True
        End If

        ' Rebuilds the stock-unit choices from the unit just picked, before validation runs.
        PREPARAR_STOCK_INICIAL()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' Follows the same reset, modal dialog, reload and select sequence as the category shortcut,
    ''' but for product units.
    ''' </summary>
    Private Sub botaoNovaUnidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovaUnidade.Click
        Dim actualizamos As Boolean = Lanrobex.Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO("VAZIO")
        If actualizamos Then
            Dim fp As New Torvalor.UniversalForms.F03UnidadeProduto
            fp.rodapeEstamosEmTeste.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            fp.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            fp.ShowDialog()

            LISTAR_UNIDADES()

            Dim codigo_momentaneo As String = Lanrobex.Aplicacao.BUSCAR_CODIGO_DO_MOMENTO()
            If UCase(codigo_momentaneo) <> "VAZIO" Then
                comboUnidadeGrossista.Text = codigo_momentaneo
            End If

        Else
            Dim linha01, linha02, linha03 As String
            linha01 = "Lamentamos, mas não é possível osar este atalho"
            linha02 = "Pode regista unida, no painel de controlo!"
            linha03 = linha01 & vbCrLf & linha02 & vbCrLf
            MessageBox.Show(linha03, "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub comboMetodo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMetodo.SelectedIndexChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub comboImposto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboImposto.SelectedIndexChanged

        BUSCAR_UM_IMPOSTO()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' The exemption reason is looked up only when the VAT regime is neither the transitional
    ''' regime nor non-subjection. In those two regimes the footer labels keep whatever they already
    ''' held.
    ''' </summary>
    Private Sub comboMotivoIsencao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMotivoIsencao.SelectedIndexChanged

        Dim lc As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
        If lc <> "REGIME TRANSITÓRIO" And lc <> "REGIME DE NÃO SUJEIÇÃO AO IVA" Then
            Dim deba As New Lanrobex.MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            deba = mi.BUSCAR_UM_MOTIVO_POR_NOME(comboMotivoIsencao.Text)
            rodapeNomeMotivo.Text = deba.DescricaoCompleta
            rodapeCidgoMotivo.Text = deba.Codigo_motivo
        Else

        End If

        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' Dots are removed before the value is stored, so a grouped "1.250" becomes "1250". An empty
    ''' box stores "0" so the price calculation always gets a number.
    ''' </summary>
    Private Sub textoPrecoDeCompra1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPrecoDeCompra1.TextChanged
        If textoPrecoDeCompra1.Text.Length > 0 Then
            rodapePrecoDeCompra.Text = textoPrecoDeCompra1.Text.Replace(".", "")
        Else
            rodapePrecoDeCompra.Text = "0"
        End If
        CALCULAR_OS_PRECOS()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' The margin text is cleaned the same way as the purchase price: dots are removed and an empty
    ''' box becomes "0".
    ''' </summary>
    Private Sub textoTaxa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoTaxa.TextChanged
        If textoTaxa.Text.Length > 0 Then
            rodapeMargemDeLucro.Text = textoTaxa.Text.Replace(".", "")
        Else
            rodapeMargemDeLucro.Text = "0"
        End If
        CALCULAR_OS_PRECOS()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' rodapeInalteravel.Text is read as a Boolean, so it must hold "True" or "False". While it is
    ''' true, each keystroke is discarded and the legal notice is shown.
    ''' </summary>
    Private Sub textoDesignacao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoDesignacao.KeyPress
        If rodapeInalteravel.Text Then
            e.Handled = True
            Dim mensa1 As String = "Não é permitido alterar o nome do produto com unidades já vendidas."
            Dim mensa2 As String = "Conforme o Decreto Presidencial nº 312/18 (Sobre o regime jurídico"
            Dim mensa3 As String = "de submissão electrónica dos elementos contabilísticos dos contribuintes"
            Dim mensagem10 As String = mensa1 & vbCrLf & mensa2 & vbCrLf & mensa3
            MessageBox.Show(mensagem10, "JALNEVAN/Notificação de segurança", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If
    End Sub

    ''' <summary>
    ''' Copies the billing settings into labels and enables the barcode box from the scanner
    ''' setting. It then fills every list before the product is fetched and written, so the combos
    ''' already hold their items when the product's values are filled in.
    ''' </summary>
    Private Sub F02ProdutosPro17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodapeUsarCodigoManual.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_UsarCodigoManual.ToString
        rodapeUsarLeitor.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        Me.textoCodigoBarras.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS

        rodapeUsarLimiteMaximo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo

        ' Initial stock can only be typed for a new product; an existing product keeps the box
        ' disabled.
        textoStockInicial.Enabled = UCase(rodapeCodigoProduto.Text) = "NOVO"

        PREPARAR_CAMPOS()
        LISTAR_UNIDADES()
        LISTAR_MOTIVO_DE_ISENCAO()
        LISTAR_IMPOSTOS()
        LISTAR_MICRO_CATEGORIAS()
        BUSCAR_E_ESCREVER_UM_PRODUTO()
        VALIDAR_BAR_CODE()
    End Sub

    Private Sub botaoBuscaFoto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoBuscaFoto.LinkClicked
        CARREGAR_FOTO()
    End Sub

    Private Sub botaoVerFicha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVerFicha.Click
    End Sub


    ''' <summary>
    ''' Checks whether a product other than the current code already uses the typed name. A
    ''' duplicate turns the text red and starts the blinking timer. Otherwise the text goes black,
    ''' or blue when the name is locked, the timer stops and the warning icon is hidden.
    ''' </summary>
    Private Sub VERIFICAR_EXISTENCIA()
        Dim igual_no_processo As Boolean = ppdd.JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(rodapeCodigoProduto.Text, textoDesignacao.Text)
        If igual_no_processo Then
            textoDesignacao.ForeColor = Color.Red
            tempoNomeProduto.Enabled = True
            imagemValidaNome.Visible = True
        Else
            textoDesignacao.ForeColor = Color.Black
            tempoNomeProduto.Enabled = False
            If rodapeInalteravel.Text Then
                textoDesignacao.ForeColor = Color.Blue
            End If
            imagemValidaNome.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same duplicate check to the manual code. It also writes the result as "True" or
    ''' "False" text into rodapeCodigoManualValido, where other methods can read it.
    ''' </summary>
    Private Sub VERIFICAR_EXISTENCIA2()
        Dim igual_no_processo As Boolean = ppdd.JA_EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_EXTERNO_Alem_deste(rodapeCodigoProduto.Text, textoCodigoManual.Text)
        If igual_no_processo Then
            imagemValidaCodigoManual.Visible = True
            textoCodigoManual.ForeColor = Color.Red
            rodapeCodigoManualValido.Text = "False"
        Else
            textoCodigoManual.ForeColor = Color.Black
            imagemValidaCodigoManual.Visible = False
            rodapeCodigoManualValido.Text = "True"
        End If
    End Sub

    Private Sub textoDesignacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDesignacao.TextChanged
        VERIFICAR_EXISTENCIA()
        VALIDAR_TODOS_CAMPOS()
        VERIFICAR_EXISTENCIA()
    End Sub

    ''' <summary>
    ''' The icon toggles on each tick: odd counts show it and even counts hide it. With the counter
    ''' at 1 the icon is visible, and at 2 it is hidden. The counter is not reset here.
    ''' </summary>
    Private Sub tempoNomeProduto_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tempoNomeProduto.Tick
        TempoTempo80 += 1
        If TempoTempo80 Mod 2 = 1 Then
            imagemValidaNome.Visible = True
        Else
            imagemValidaNome.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Text that is not numeric gives a discount of 0. Other values pass through
    ''' DEFINIR_PRECISAO_DECIMAL with 4 before being stored as text for ADICIONAR_DESCONTO.
    ''' </summary>
    Private Sub textoDesconto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDesconto.TextChanged
        Dim vf As Double = 0
        If IsNumeric(textoDesconto.Text) Then
            vf = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(textoDesconto.Text), 4)
        End If
        rodapeDesconto.Text = vf
        ADICIONAR_DESCONTO()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' The discount unit is copied to its footer label before the discount is reapplied, so
    ''' ADICIONAR_DESCONTO works with the unit just chosen.
    ''' </summary>
    Private Sub comboDescontoUnidade_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboDescontoUnidade.SelectedIndexChanged
        Dim ud As String = comboDescontoUnidade.Text
        rodapeDescontoUnidade.Text = comboDescontoUnidade.Text
        ADICIONAR_DESCONTO()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub textoCodigoManual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoCodigoManual.TextChanged
        VERIFICAR_EXISTENCIA2()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub textoQuantidadeGrossista_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoQuantidadeGrossista.TextChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub textonumeroONU_OnValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textonumeroONU.OnValueChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub textoTempoDeGarantia_OnValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoTempoDeGarantia.OnValueChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' Records the initial stock lot for the product code. INICIALIZAR_ESTOQUE11 returns a string
    ''' that is passed as the lot key to ACTUALIZAR_DADOS_DO_LOTE11, together with quantity, unit
    ''' cost and total. The returned string is converted to Boolean, so it must read as True/False
    ''' or a number.
    ''' </summary>
    Private Function ADICIONAR_STOCK_INICIAL11(ByVal CodigoProduto50 As String) As Boolean

        Dim nlt As New Lanrobex.CustosAdicionaisDoLoteSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim kus As String = nlt.INICIALIZAR_ESTOQUE11(CodigoProduto50, EU2.USER_NAME, EU2.USER_NAME)
        Dim CodigoAcao7 As String = "0"

        ' Only the date part of the picker is kept, so the time of day never reaches the lot.
        Dim ml As DateTime = textoDataExpiracao.Value.Date
        Dim CodigoAcao As String = "Stock inicial"
        ' CInt needs a numeric stock text and rounds any fraction to the nearest integer, taking
        ' the even one on a tie.
        Dim intu As Integer = CInt(textoStockInicial.Text)
        Dim qtdade12 As Integer = 1
        Dim hgbbJ8 As String = UCase(comboUnidadesDoEstoque.Text)

        ' The check is on the stock unit combo, not the wholesale unit. Stock counted in
        ' "Unidades" keeps a multiplier of 1 even when the product is sold in packs.
        If hgbbJ8 <> "UN" And hgbbJ8 <> "UNIDADE" And hgbbJ8 <> "UNIDADES" Then
            qtdade12 = CInt(textoQuantidadeGrossista.Text)
        End If

        ' For example, 3 boxes of 12 give 36 items. At a cost of 50 per item, TotalContado becomes
        ' 1800.
        Dim QtExistenteTotal21 As Integer = intu * qtdade12
        ' rodapePrecoDeCompra holds the dot-stripped price written by the price TextChanged
        ' handler.
        Dim d_PrecoDeCusto As Double = CDbl(rodapePrecoDeCompra.Text)
        Dim TotalContado As Double = d_PrecoDeCusto * QtExistenteTotal21

        ' The initial lot carries no extra costs, no VAT value, supplier 0 and no additional
        ' value.
        Dim custosaidionais As Double = 0
        Dim c_custosaidionais As Double = 0

        Dim Suoiva As String = "0"

        Dim IdFornecedor As Object = 0
        Dim valorAdicional As Double = 0
        Dim RegistoActualizado As String = le.ACTUALIZAR_DADOS_DO_LOTE11(CodigoProduto50, kus, d_PrecoDeCusto, ml, QtExistenteTotal21, CodigoAcao, CodigoAcao7, TotalContado, custosaidionais, c_custosaidionais, Suoiva, IdFornecedor, valorAdicional)
        If RegistoActualizado Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Always offers "Unidades" as a stock unit. For a pack unit it also adds that unit and clears
    ''' the selection, so the user must choose how the initial stock is counted. For a plain unit
    ''' the choice is fixed to "Unidades" and the combo is disabled.
    ''' </summary>
    Private Sub PREPARAR_STOCK_INICIAL()
        Dim xh As String = UCase(comboUnidadeGrossista.Text)
        comboUnidadesDoEstoque.Items.Clear()
        comboUnidadesDoEstoque.Items.Add("Unidades")
        If xh <> "UN" And xh <> "UNIDADE" And xh <> "UNIDADES" Then
            comboUnidadesDoEstoque.Items.Add(comboUnidadeGrossista.Text)
            comboUnidadesDoEstoque.Enabled = True
            comboUnidadesDoEstoque.Text = ""
        Else
            comboUnidadesDoEstoque.Text = "Unidades"
            comboUnidadesDoEstoque.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Typed characters are discarded, so the category value comes from the list items.
    ''' </summary>
    Private Sub comboMicroCategoria_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles comboMicroCategoria.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboUnidadeGrossista_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles comboUnidadeGrossista.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The stock quantity and its unit both route to QUANDO_DIGITAS_O_STOC_INICIAL, so a change to
    ''' either is handled by the same routine.
    ''' </summary>
    Private Sub textoStockInicial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoStockInicial.TextChanged
        QUANDO_DIGITAS_O_STOC_INICIAL()
    End Sub

    Private Sub comboUnidadesDoEstoque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboUnidadesDoEstoque.SelectedIndexChanged
        QUANDO_DIGITAS_O_STOC_INICIAL()
    End Sub

    Private Sub textoDataExpiracao_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataExpiracao.ValueChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub textoLimiteMinimo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoLimiteMinimo.TextChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub textoLimitePreventivo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoLimitePreventivo.TextChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub

    Private Sub textoLimiteMaximo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoLimiteMaximo.TextChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub

#Region "Desabilitar escrita nas caixas"
    ''' <summary>
    ''' Like the category and unit combos, these boxes discard typed characters so their values come
    ''' from their lists.
    ''' </summary>
    Private Sub comboMetodo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles comboMetodo.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboImposto_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles comboImposto.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboMotivoIsencao_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles comboMotivoIsencao.KeyPress
        e.Handled = True
    End Sub

    Private Sub textoDesconto_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles textoDesconto.KeyPress
        ' Only numeric characters and Backspace get through, so no sign or decimal separator can be typed.
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub textoQuantidadeGrossista_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles textoQuantidadeGrossista.KeyPress
        ' Only numeric characters and Backspace get through, so the pack size stays a whole number for CInt.
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

#End Region

End Class
