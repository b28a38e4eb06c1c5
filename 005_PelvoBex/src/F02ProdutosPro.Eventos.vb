' Handles the events of the product editing form and keeps its hidden "rodape" labels in step with
' what the user picks or types. Most input handlers end by calling VALIDAR_TODOS_CAMPOS, so
' validation runs again after every change. Several handlers first copy a derived value, such as
' the category code, unit code, purchase price, margin or discount, into a hidden label that other
' routines read. Shortcut buttons and links open child dialogs modally and then read back a shared
' value from Lanrobex.Aplicacao to pick what the dialog produced. The Load handler sets flags from
' global settings, fills the lists, loads the product and then checks the barcode.
Imports Lanrobex
Imports Torvalor.Converter
Imports Torvalor.UniversalForms
Partial Public Class F02ProdutosPro
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves only when rodapeBarcodeEmDia holds "True" and VALIDAR_TODOS_CAMPOS passes. The label
    ''' text is converted implicitly to Boolean, so it must contain "True" or "False". When it is
    ''' false, no save happens; instead an error message says the barcode already exists and names
    ''' the product found for it.
    ''' </summary>
    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        If rodapeBarcodeEmDia.Text Then
            ' Se tens certeza, então quero adicionar
            Dim VALIDADO As Boolean = VALIDAR_TODOS_CAMPOS()
            If VALIDADO = True Then
                CADASTRAR_OU_EDITAR()
            End If
        Else
            ' Looks up the product name using the typed barcode as the code-or-barcode key, so the
            ' message can name the product that owns it.
            Dim NomeDono = ppdd.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(textoCodigoBarras.Text)
            Dim CodigoProdutoTexto = "O Côdigo de Barras que está informando já existe" & vbNewLine & vbNewLine
            Dim Dono As String = "E pertence ao produto  " & UCase(NomeDono)
            Dim Mensagem = CodigoProdutoTexto & Dono
            MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' On each change of the barcode text, the barcode check runs first and the full validation
    ''' runs after it.
    ''' </summary>
    Private Sub textoCodigoBarras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoCodigoBarras.TextChanged
        VALIDAR_BAR_CODE()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' Looks up the selected category by its displayed name and copies its code and expiry flag
    ''' into hidden labels. The expiry date inputs appear only for an expiring category when the
    ''' product is new and its initial stock is above zero. For example, a new product with stock
    ''' "5" shows the date; stock "0" or non-numeric text hides it.
    ''' </summary>
    Private Sub comboMicroCategoria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMicroCategoria.SelectedIndexChanged
        '' dados e regras

        Dim EhSaida As Boolean
        Dim RequerStockPositivo As Boolean

        ' Non-numeric initial stock counts as not positive.
        RequerStockPositivo = False
        If IsNumeric(textoStockInicial.Text) = True Then
            RequerStockPositivo = CDbl(textoStockInicial.Text) > 0
        End If
        ' Uppercasing makes the "NOVO" check case-insensitive, so a code of "Novo" also counts as
        ' a new product.
        EhSaida = UCase(rodapeCodigoProduto.Text) = "NOVO"

        Dim categoria As New ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        categoria = mc.Busca_uma_Categoria_Por_Nome1(comboMicroCategoria.Text)

        rodapeCodigoCategoria.Text = categoria.Codigo_micro_Categoria

        ' The Boolean is stored as the text "True" or "False" for other routines that read
        ' rodapeExpira.
        rodapeExpira.Text = categoria.Expira

        If categoria.Expira = True Then
            legendaExpiraveis.Visible = True
            legendaExpiraveis.Text = "Produtos desta categoria expiram"

            textoDataExpiracao.Visible = EhSaida And RequerStockPositivo
            legendaDataExpiracao.Visible = EhSaida And RequerStockPositivo

        Else


            legendaExpiraveis.Visible = True
            legendaExpiraveis.Text = "Produtos desta categoria não expiram"
            textoDataExpiracao.Visible = False
            legendaDataExpiracao.Visible = False
        End If
        VALIDAR_TODOS_CAMPOS()
    End Sub
    ''' <summary>
    ''' Opens the category registration dialog for the configured category level. The string Nivel50
    ''' is compared with 1, 2 and 3 through implicit conversion, so "2" opens the second form. Each
    ''' dialog gets the code "Novo", the connection string and the test flag. Any other level shows
    ''' an error instead.
    ''' </summary>
    Private Sub IR_PARA_REGISTO_DE_CATEGORIAS(ByVal Nivel50 As String)
        Dim Ligacao_ao_banco As String
        Ligacao_ao_banco = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim EstamosEmTeste As Boolean
        EstamosEmTeste = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        If Nivel50 = 1 Then
            Dim FormCategoria As New F02MicroCategoriaProdutoSoN1
            FormCategoria.rodapeCodigoMicroCategoria.Text = "Novo"
            FormCategoria.rodapeStringDeConexao.Text = Ligacao_ao_banco
            FormCategoria.rodapeEstamosEmTeste.Text = EstamosEmTeste
            FormCategoria.ShowDialog()
        ElseIf Nivel50 = 2 Then
            Dim FormCategoria As New F02MicroCategoriaProdutoSoN2
            FormCategoria.rodapeCodigoMicroCategoria.Text = "Novo"
            FormCategoria.rodapeStringDeConexao.Text = Ligacao_ao_banco
            FormCategoria.rodapeEstamosEmTeste.Text = EstamosEmTeste
            FormCategoria.ShowDialog()
        ElseIf Nivel50 = 3 Then
            Dim FormCategoria As New F02MicroCategoriaN3
            FormCategoria.rodapeCodigoMicroCategoria.Text = "Novo"
            FormCategoria.rodapeStringDeConexao.Text = Ligacao_ao_banco
            FormCategoria.rodapeEstamosEmTeste.Text = EstamosEmTeste
            FormCategoria.ShowDialog()

        Else
            MessageBox.Show("Nível de categoria inválido!")
        End If
    End Sub
    ''' <summary>
    ''' Resets the shared current code to "VAZIO" before opening the dialog. Because of this, a
    ''' cancelled dialog leaves "VAZIO" and no stale code from an earlier dialog is selected. The
    ''' category list is reloaded before the returned code is assigned, so the new entry already
    ''' exists in the combo.
    ''' </summary>
    Private Sub botaoNovaMicroCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovaMicroCategoria.Click
        If Lanrobex.Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO("VAZIO") = True Then
            IR_PARA_REGISTO_DE_CATEGORIAS(CStr(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias))
            LISTAR_MICRO_CATEGORIAS()
            Dim CodigoMicroCategoriaDeProduto As String
            CodigoMicroCategoriaDeProduto = Lanrobex.Aplicacao.BUSCAR_CODIGO_DO_MOMENTO
            If UCase(CodigoMicroCategoriaDeProduto) <> "VAZIO" Then
                comboMicroCategoria.Text = CodigoMicroCategoriaDeProduto
            End If
        Else
            Dim msgt1 As String
            Dim msgt2 As String
            Dim msgtt As String
            msgt1 = "Lamentamos, mas não é possível osar este atalho"
            msgt2 = "Pode regista categorias, no menu Categorias de Produtos!"
            msgtt = msgt1 & vbNewLine & msgt2 & vbNewLine
            MessageBox.Show(msgtt, "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Finds the unit code from the chosen name, then the unit record from that code, to show its
    ''' abbreviation. The pack quantity is always reset to "1"; it stays locked for UN, UNIDADE or
    ''' UNIDADES (case-insensitive) and becomes editable for any other unit. PREPARAR_STOCK_INICIAL
    ''' then rebuilds the stock-unit list from this same combo.
    ''' </summary>
    Private Sub comboUnidadeGrossista_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboUnidadeGrossista.SelectedIndexChanged
        rodapeCodigoUnidade.Text = UnidadeProduto.BUSCAR_CODIGO_DE_UMA_UNIDADE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, comboUnidadeGrossista.Text)
        Dim UnidadeLocal As New UnidadeProduto
        Dim up As New UnidadeProduto
        up = UnidadeProduto.BUSCAR_UMA_UNIDADE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeCodigoUnidade.Text)
        roapeApeidoUnidade.Text = up.Abreviatura

        Select Case UCase(comboUnidadeGrossista.Text)
            Case "UN", "UNIDADE", "UNIDADES"
                textoQuantidadeGrossista.Text = "1"
                textoQuantidadeGrossista.Enabled = False
            Case Else
                textoQuantidadeGrossista.Text = "1"
                textoQuantidadeGrossista.Enabled = True
        End Select

        PREPARAR_STOCK_INICIAL()

        VALIDAR_TODOS_CAMPOS()

    End Sub

    ''' <summary>
    ''' Works like the category shortcut: reset the shared code to "VAZIO", open the unit dialog,
    ''' reload the units, and select the returned code only if the dialog changed it.
    ''' </summary>
    Private Sub botaoNovaUnidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovaUnidade.Click
        If Lanrobex.Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO("VAZIO") = True Then
            Dim F03UnidadeProduto As New F03UnidadeProduto
            F03UnidadeProduto.rodapeEstamosEmTeste.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            F03UnidadeProduto.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            F03UnidadeProduto.ShowDialog()
            Me.LISTAR_UNIDADES()
            Dim CodigoUnidade As String
            CodigoUnidade = Lanrobex.Aplicacao.BUSCAR_CODIGO_DO_MOMENTO
            If UCase(CodigoUnidade) <> "VAZIO" Then
                comboUnidadeGrossista.Text = CodigoUnidade
            End If
        Else
            Dim msgt1 As String
            Dim msgt2 As String
            Dim msgtt As String
            msgt1 = "Lamentamos, mas não é possível osar este atalho"
            msgt2 = "Pode regista unida, no painel de controlo!"
            msgtt = msgt1 & vbNewLine & msgt2 & vbNewLine
            MessageBox.Show(msgtt, "JALNEVAN/Notificação para o programador", MessageBoxButtons.OK, MessageBoxIcon.Warning)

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
    ''' Under the two VAT regimes checked here, the exemption-reason labels are left untouched.
    ''' Otherwise, the full description and code of the selected reason are copied into hidden
    ''' labels. Validation runs in both cases.
    ''' </summary>
    Private Sub comboMotivoIsencao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMotivoIsencao.SelectedIndexChanged

        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME TRANSITÓRIO" Or UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME DE NÃO SUJEIÇÃO AO IVA" Then

        Else

            Dim Motivo As New MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Motivo = mi.BUSCAR_UM_MOTIVO_POR_NOME(comboMotivoIsencao.Text)
            rodapeNomeMotivo.Text = Motivo.DescricaoCompleta
            rodapeCidgoMotivo.Text = Motivo.Codigo_motivo
        End If


        VALIDAR_TODOS_CAMPOS()

    End Sub

    ''' <summary>
    ''' Removes every "." before storing the purchase price, treating it as a thousands separator;
    ''' for example, "1.250,50" becomes "1250,50". Empty text is stored as "0". Prices are then
    ''' recalculated from the stored value.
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
    ''' Non-numeric margin text counts as 0 and is stored in rodapeMargemDeLucro. The text turns
    ''' black when the configured whole-number A4_TaxaDeLucro is at least the entered value, and red
    ''' otherwise. For example, a minimum of 20 with 25 entered shows red, while 15 entered shows
    ''' black.
    ''' </summary>
    Private Sub textoTaxa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoTaxa.TextChanged
        Dim TaxaDeLucroMinima As Integer
        TaxaDeLucroMinima = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A4_TaxaDeLucro
        Dim NOVATAXA As Double
        NOVATAXA = 0

        If IsNumeric(textoTaxa.Text) = True Then
            NOVATAXA = CDbl(textoTaxa.Text)
        End If

        rodapeMargemDeLucro.Text = CStr(NOVATAXA)
        If TaxaDeLucroMinima >= NOVATAXA Then
            textoTaxa.ForeColor = Color.Black
        Else
            textoTaxa.ForeColor = Color.Red
        End If
        CALCULAR_OS_PRECOS()
        VALIDAR_TODOS_CAMPOS()
    End Sub
    ''' <summary>
    ''' When rodapeInalteravel is "True", every keystroke in the name box is discarded and a warning
    ''' is shown. The label text is converted implicitly to Boolean.
    ''' </summary>
    Private Sub textoDesignacao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoDesignacao.KeyPress
        If rodapeInalteravel.Text = True Then
            e.Handled = True
            Dim pt1 As String
            Dim pt2 As String
            Dim pt3 As String
            pt1 = "Não é permitido alterar o nome do produto com unidades já vendidas."
            pt2 = "Conforme o Decreto Presidencial nº 312/18 (Sobre o regime jurídico"
            pt3 = "de submissão electrónica dos elementos contabilísticos dos contribuintes"

            Dim ptt As String
            ptt = pt1 & vbNewLine & pt2 & vbNewLine & pt3
            MessageBox.Show(ptt, "JALNEVAN/Notificação de segurança", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

    ''' <summary>
    ''' Global settings decide whether the barcode box is enabled, and the initial stock box is
    ''' enabled only for the "NOVO" code. The unit, exemption, tax and category lists are filled
    ''' before BUSCAR_E_ESCREVER_UM_PRODUTO writes the product into the form. The barcode is checked
    ''' last.
    ''' </summary>
    Private Sub F02ProdutosPro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodapeUsarCodigoManual.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_UsarCodigoManual.ToString
        rodapeUsarLeitor.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        textoCodigoBarras.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        textoStockInicial.Enabled = UCase(rodapeCodigoProduto.Text) = "NOVO"

        PREPARAR_CAMPOS()
        LISTAR_UNIDADES()
        Me.LISTAR_MOTIVO_DE_ISENCAO()
        Me.LISTAR_IMPOSTOS()
        Me.LISTAR_MICRO_CATEGORIAS()

        BUSCAR_E_ESCREVER_UM_PRODUTO()

        Me.VALIDAR_BAR_CODE()
    End Sub

    Private Sub botaoBuscaFoto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoBuscaFoto.LinkClicked

        Me.CARREGAR_FOTO()

    End Sub

    ''' <summary>
    ''' Opens the stock card dialog for the product code currently held in rodapeCodigoProduto.
    ''' </summary>
    Private Sub botaoVerFicha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVerFicha.Click

        Dim Codigp1 As String
        Codigp1 = rodapeCodigoProduto.Text
        Dim F30 As New F02FichaDeStoqueOriginal
        F30.rodapeCodigoProduto.Text = Codigp1
        F30.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks whether another product, excluding the current code, already uses the typed name. On
    ''' a match, the text turns red, the blink timer starts and the warning icon shows. With no
    ''' match, the timer stops, the icon hides and the text is black, or blue when the name is
    ''' locked by rodapeInalteravel.
    ''' </summary>
    Private Sub VERIFICAR_EXISTENCIA()

        ' ELA TEM DE SER SENSIVEL AO NOME ALTERADO 
        'APAREÇA DIRECTO SEM ERRO


        Dim JaExiste As Boolean
        JaExiste = ppdd.JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(rodapeCodigoProduto.Text, textoDesignacao.Text)

        If JaExiste = True Then
            textoDesignacao.ForeColor = Color.Red
            tempoNomeProduto.Enabled = True
            imagemValidaNome.Visible = True
        Else
            textoDesignacao.ForeColor = Color.Black
            tempoNomeProduto.Enabled = False


            If rodapeInalteravel.Text = True Then
                textoDesignacao.ForeColor = Color.Blue
            End If

            imagemValidaNome.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Applies the same uniqueness check to the manual code, excluding the current product. It also
    ''' records the result as the text "True" or "False" in rodapeCodigoManualValido for later
    ''' reads.
    ''' </summary>
    Private Sub VERIFICAR_EXISTENCIA2()

        ' ELA TEM DE SER SENSIVEL AO NOME ALTERADO 
        'APAREÇA DIRECTO SEM ERRO


        Dim JaExiste As Boolean
        JaExiste = ppdd.JA_EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_EXTERNO_Alem_deste(rodapeCodigoProduto.Text, textoCodigoManual.Text)

        If JaExiste = True Then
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
    ''' Each tick adds one to the counter; odd values show the warning icon and even values hide it,
    ''' which makes it blink while the timer runs.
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
    ''' Non-numeric discount text counts as 0; numeric text goes through DEFINIR_PRECISAO_DECIMAL
    ''' with 4. The result is stored in rodapeDesconto before ADICIONAR_DESCONTO runs.
    ''' </summary>
    Private Sub textoDesconto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDesconto.TextChanged
        Dim desconto1 As Double
        desconto1 = 0
        If IsNumeric(textoDesconto.Text) Then
            desconto1 = DEFINIR_PRECISAO_DECIMAL(CDbl(textoDesconto.Text), 4)
        End If
        rodapeDesconto.Text = CStr(desconto1)
        ADICIONAR_DESCONTO()
        VALIDAR_TODOS_CAMPOS()
    End Sub

    ''' <summary>
    ''' Copies the chosen discount unit into its hidden label before ADICIONAR_DESCONTO applies the
    ''' discount.
    ''' </summary>
    Private Sub comboDescontoUnidade_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboDescontoUnidade.SelectedIndexChanged
        Dim desconto As String
        desconto = comboDescontoUnidade.Text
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
    ''' Creates the initial-stock lot. The string returned by INICIALIZAR_ESTOQUE is passed as the
    ''' lot reference to ACTUALIZAR_DADOS_DO_LOTE11. For a non-unit stock unit, the quantity is
    ''' multiplied by the pack quantity; for example, 3 boxes of 12 gives 36 units, and at a price
    ''' of 150 the purchase total is 5400. Supplier, discount, freight and cost fields are all zero.
    ''' Stock, pack quantity and price are converted implicitly from text.
    ''' </summary>
    Private Function ADICIONAR_STOCK_INICIAL(ByVal CodigoProduto50 As String) As Boolean


        Dim dots As New CustosAdicionaisDoLote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' de momento não usmos 
        Dim CustoFrete As String = "0"
        Dim HAconteceu As String = dots.INICIALIZAR_ESTOQUE(CodigoProduto50, EU2.USER_NAME, EU2.USER_NAME)
        Dim DataVencimento As Date = textoDataExpiracao.Value.Date
        Dim NotaObservacao As String = "Stock inicial"
        ' The stock text is converted implicitly to Integer, so it must be numeric when this runs.
        Dim StockInicial As Integer = textoStockInicial.Text
        Dim REFERENCIAESTOQUE As Integer = 1
        Dim Unidades As String = UCase(comboUnidadesDoEstoque.Text)
        If Unidades <> "UN" And Unidades <> "UNIDADE" And Unidades <> "UNIDADES" Then
            REFERENCIAESTOQUE = textoQuantidadeGrossista.Text
        End If

        Dim QUANTIDADETOTAL As Integer = StockInicial * REFERENCIAESTOQUE
        Dim PRECODECOMPRA As Double = rodapePrecoDeCompra.Text
        Dim TOTAL_EM_COMPRA As Double = PRECODECOMPRA * QUANTIDADETOTAL
        Dim TOTAL_EM_DESCONTOS As Double = 0
        Dim TOTAL_EM_DESCONTOS_COMO_PERCENTAGENS As Double = 0
        Dim NOMEFORNECEDOR As String = "0"
        Dim CODIGOFORNECEDOR As Object = 0
        Dim TOTAL_EM_CUSTOS As Double = 0

        Dim StatusDoregisto As String = le.ACTUALIZAR_DADOS_DO_LOTE11(CodigoProduto50, HAconteceu, CStr(PRECODECOMPRA), DataVencimento, QUANTIDADETOTAL, NotaObservacao, CustoFrete,
                                                     TOTAL_EM_COMPRA, TOTAL_EM_DESCONTOS, TOTAL_EM_DESCONTOS_COMO_PERCENTAGENS,
                                                     NOMEFORNECEDOR, CODIGOFORNECEDOR, TOTAL_EM_CUSTOS)


        ' The returned status string is compared with True, so it must read "True" or "False".
        If StatusDoregisto = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Clears the stock-unit list first so that repeated unit changes do not pile up items.
    ''' "Unidades" is always the first item. For a pack unit, its name is added, the combo is
    ''' enabled and its text is cleared, so the user must choose. For UN, UNIDADE or UNIDADES, the
    ''' combo is fixed to "Unidades" and disabled.
    ''' </summary>
    Private Sub PREPARAR_STOCK_INICIAL()

        Dim Unidades As String = UCase(comboUnidadeGrossista.Text)
        comboUnidadesDoEstoque.Items.Clear()

        comboUnidadesDoEstoque.Items.Add("Unidades")

        If Unidades <> "UN" And Unidades <> "UNIDADE" And Unidades <> "UNIDADES" Then
            comboUnidadesDoEstoque.Items.Add(comboUnidadeGrossista.Text)
            comboUnidadesDoEstoque.Enabled = True
            comboUnidadesDoEstoque.Text = ""
        Else
            comboUnidadesDoEstoque.Text = "Unidades"
            comboUnidadesDoEstoque.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Discarding typed keys means the value can come only from picking an item in the list.
    ''' </summary>
    Private Sub comboMicroCategoria_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboMicroCategoria.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboUnidadeGrossista_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboUnidadeGrossista.KeyPress
        e.Handled = True
    End Sub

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

    Private Sub comboMetodo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboMetodo.KeyPress
        e.Handled = True
    End Sub

    Private Sub comboImposto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboImposto.KeyPress
        e.Handled = True

    End Sub

    Private Sub comboMotivoIsencao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboMotivoIsencao.KeyPress
        e.Handled = True
    End Sub

    Private Sub textoDesconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoDesconto.KeyPress
    End Sub

    ''' <summary>
    ''' Lets only numeric characters and Backspace through. Char.IsNumber also accepts numeric
    ''' characters outside 0 to 9.
    ''' </summary>
    Private Sub textoQuantidadeGrossista_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoQuantidadeGrossista.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Opens the margin helper with the current cost, the sale price with discount and VAT, the
    ''' margin and the VAT rate. After the modal dialog closes, the shared double value is written
    ''' into textoTaxa, which fires its TextChanged handler and recalculates the prices.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim PrecoDeCusto As String
        PrecoDeCusto = rodapePrecoDeCompra.Text
        Dim precoDeVenda As String
        precoDeVenda = rodapePrecoComDescontoComIva.Text
        Dim taxaDeLucro As String
        taxaDeLucro = rodapeMargemDeLucro.Text
        Dim taxaIva As String
        taxaIva = rodapeTaxaImposto.Text
        Dim NovaTaxa As Double
        NovaTaxa = 0
        Dim StringDeConexaoLocal As String
        StringDeConexaoLocal = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL
        Dim FrmDefinidorDeTaxaDePrecos As New FrmDefinidorDeTaxaDePrecos
        FrmDefinidorDeTaxaDePrecos.rodapeStringDeConexao.Text = StringDeConexaoLocal
        FrmDefinidorDeTaxaDePrecos.rodapePrecoDeCusto.Text = PrecoDeCusto
        FrmDefinidorDeTaxaDePrecos.rodapePrecoDevenda.Text = precoDeVenda
        FrmDefinidorDeTaxaDePrecos.rodapeTaxaIva.Text = taxaIva
        FrmDefinidorDeTaxaDePrecos.rodapeTaxa.Text = taxaDeLucro
        FrmDefinidorDeTaxaDePrecos.textoTaxaIva.Text = taxaIva
        FrmDefinidorDeTaxaDePrecos.textoPrecoDeCusto.Text = PrecoDeCusto
        FrmDefinidorDeTaxaDePrecos.textoPrecoDevenda.Text = precoDeVenda

        FrmDefinidorDeTaxaDePrecos.ShowDialog()

        NovaTaxa = Lanrobex.Aplicacao.BUSCAR_VALOR_DOUBLE_DO_MOMENTO

        textoTaxa.Text = NovaTaxa
    End Sub

    ''' <summary>
    ''' Follows the same flow for the price rounding dialog. The shared double it leaves behind is
    ''' also written into the margin box, which triggers recalculation.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim PrecoDeCusto As String
        PrecoDeCusto = rodapePrecoDeCompra.Text
        Dim precoDeVenda As String
        precoDeVenda = rodapePrecoComDescontoComIva.Text
        Dim taxaDeLucro As String
        taxaDeLucro = rodapeMargemDeLucro.Text
        Dim taxaIva As String
        taxaIva = rodapeTaxaImposto.Text
        Dim NovaTaxa As Double
        NovaTaxa = 0
        Dim StringDeConexaoLocal As String
        StringDeConexaoLocal = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL
        Dim FrmDefinidorDeTaxaDePrecos As New FrmArredondamentoDePrecos
        FrmDefinidorDeTaxaDePrecos.rodapeStringDeConexao.Text = StringDeConexaoLocal
        FrmDefinidorDeTaxaDePrecos.rodapePrecoDeCusto.Text = PrecoDeCusto
        FrmDefinidorDeTaxaDePrecos.rodapePrecoDevenda.Text = precoDeVenda
        FrmDefinidorDeTaxaDePrecos.rodapeTaxaIva.Text = taxaIva
        FrmDefinidorDeTaxaDePrecos.rodapeTaxa.Text = taxaDeLucro
        FrmDefinidorDeTaxaDePrecos.textoTaxaIva.Text = taxaIva
        FrmDefinidorDeTaxaDePrecos.textoPrecoDeCusto.Text = PrecoDeCusto
        FrmDefinidorDeTaxaDePrecos.textoPrecoDevenda.Text = precoDeVenda

        FrmDefinidorDeTaxaDePrecos.ShowDialog()

        NovaTaxa = Lanrobex.Aplicacao.BUSCAR_VALOR_DOUBLE_DO_MOMENTO

        textoTaxa.Text = NovaTaxa
    End Sub


End Class
