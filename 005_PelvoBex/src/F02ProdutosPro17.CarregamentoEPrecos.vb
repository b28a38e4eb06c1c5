' Loads a product into this form, sets its tax and exemption controls from the company's VAT
' regime, and recomputes the sale-price chain from cost, margin, discount and tax rate.
' BUSCAR_E_ESCREVER_UM_PRODUTO either gives a new product its next number or copies a stored
' product into the footer ("rodape") fields, labels and inputs, calling LISTAR_IMPOSTOS and
' CARREGAR_FOTO_DOCLIENTE on the way. The footer text fields are the shared state:
' CALCULAR_OS_PRECOS reads price, margin, tax rate, discount and discount unit from them and
' writes its results back. ACTUALIZAR_FOTO checks the photo path field that loading resets. Most
' intermediate prices are rounded to four decimals with DEFINIR_PRECISAO_DECIMAL.
Imports Lanrobex
Imports Torvalor
Partial Public Class F02ProdutosPro17
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the tax and exemption-reason controls from the company regime. Both combos are
    ''' disabled first and only the unmatched-regime branch enables them again, so the two named
    ''' regimes always leave the user with a fixed tax.
    ''' </summary>
    Private Sub LISTAR_IMPOSTOS()
        Dim diregimedoImpostoDaEmpresa_UCASE As String

        ' The regime is upper-cased before the Select Case, so "Regime Simplificado" and "REGIME
        ' SIMPLIFICADO" take the same branch.
        diregimedoImpostoDaEmpresa_UCASE = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
        comboImposto.Enabled = False
        comboMotivoIsencao.Enabled = False


        Select Case diregimedoImpostoDaEmpresa_UCASE

            Case "REGIME SIMPLIFICADO"

                Dim IV As New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                ' The object built on the line above is replaced by this lookup, which fetches the
                ' tax with category "IVA" and AGT code "ISE".
                IV = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")

                comboImposto.Text = IV.DescricaoDoImposto
                rodapeNomeDoImposto.Text = IV.DescricaoDoImposto
                rodapeCodigoCategoriaImposto.Text = IV.CodigoCategoriaImposto
                rodapeCodigoImpostoSige.Text = IV.CodigoDoImpostoJalnevan1
                rodapeCodigoImpostoAGT.Text = IV.CodigoDoImpostoAGT1
                rodapeTaxaImposto.Text = IV.TaxaDoImposto

                '## obter o motivo
                Dim MO As New MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                ' The simplified regime uses reason code "M00", while the exclusion branch below
                ' uses "M04". The combo shows a fixed caption rather than the reason's
                ' description.
                MO = mi.BUSCAR_UM_MOTIVO_POR_CODIGO("M00")

                comboMotivoIsencao.Text = "Regime simplificado"
                rodapeCidgoMotivo.Text = MO.Codigo_motivo
                rodapeNomeMotivo.Text = MO.DescricaoCompleta
                ' rodapeValeIva holds the text "False" or "True" rather than a Boolean, and other
                ' code reading it must compare strings.
                rodapeValeIva.Text = "False"


            Case "REGIME DE EXCLUSÃO"
                Dim IV As New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                IV = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")

                comboImposto.Text = IV.DescricaoDoImposto
                rodapeNomeDoImposto.Text = IV.DescricaoDoImposto
                rodapeCodigoCategoriaImposto.Text = IV.CodigoCategoriaImposto
                rodapeCodigoImpostoSige.Text = IV.CodigoDoImpostoJalnevan1
                rodapeCodigoImpostoAGT.Text = IV.CodigoDoImpostoAGT1
                rodapeTaxaImposto.Text = IV.TaxaDoImposto

                '## obter o motivo
                Dim MO As New MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                ' Apart from reason code "M04", this branch matches the simplified one, except
                ' that the combo shows the reason's full description.
                MO = mi.BUSCAR_UM_MOTIVO_POR_CODIGO("M04")

                comboMotivoIsencao.Text = MO.DescricaoCompleta
                rodapeCidgoMotivo.Text = MO.Codigo_motivo
                rodapeNomeMotivo.Text = MO.DescricaoCompleta
                rodapeValeIva.Text = "False"


            ' Any other regime, including an empty one, lets the user pick a tax. The footer tax
            ' fields are not cleared here and keep whatever was last written to them.
            Case Else

                '## deixar escolher o imposto

                comboImposto.Items.Clear()
                Dim xyz As New List(Of String)
                ' Only names of taxes in the IVA category are listed. The footer tax codes are not
                ' set by this branch.
                xyz = ii.LISTAR_SO_NOMES_DE_IMPOSTOS_DA_CATEGORIA_IVA

                For Each nomeImposto As String In xyz
                    comboImposto.Items.Add(nomeImposto)
                Next

                comboImposto.Enabled = True
                comboMotivoIsencao.Enabled = True
                rodapeValeIva.Text = "True"


        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the exemption-reason combo from the full reason descriptions. Items are cleared
    ''' first, so repeated calls do not duplicate entries.
    ''' </summary>
    Private Sub LISTAR_MOTIVO_DE_ISENCAO()
        comboMotivoIsencao.Items.Clear()
        Dim motivos As New List(Of String)

        motivos = mi.LISTAR_DESCRICOES_COMPLETAS_DOS_MOTIVOS_DE_ISENCAO

        For Each mo As String In motivos
            comboMotivoIsencao.Items.Add(mo)
        Next

    End Sub

    ''' <summary>
    ''' Loads the stored picture for the given code from table tb03Produtos, keyed by column
    ''' CodigoProduto, through the auxiliary local connection rather than the main connection
    ''' string.
    ''' </summary>
    Private Sub CARREGAR_FOTO_DOCLIENTE(Codigo_do_Cliente50 As String)
        '//aqui vamos carregar a foto do fornecedor
        Dim stringConexao As String
        Dim tabela As String
        Dim parametro As String
        Dim imageEmImage As Image

        stringConexao = LIGACOES_LOCAL.StConexaoAuxiliar
        tabela = "tb03Produtos"
        parametro = "CodigoProduto"

        imageEmImage = FotografiaNova17.BUSCAR_UMA_FOTO(stringConexao, tabela, parametro, Codigo_do_Cliente50)


        FotoFornecedor.Image = imageEmImage
        ' Setting the path to "Vazio" makes ACTUALIZAR_FOTO skip writing, so a freshly loaded
        ' picture is not saved back until something else changes this field.
        rodapeCaminhoDaFoto.Text = "Vazio"

    End Sub

    ''' <summary>
    ''' Fills the form for the code held in rodapeCodigoProduto. "Novo" means a new product: only a
    ''' number is assigned. Any other value is looked up and copied into the controls.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_UM_PRODUTO()
        Dim oProduto As Produto17
        Dim DiregimedoImpostoDaEmpresa_UCASE As String
        Dim NumeracaoLimitada4 As String
        Dim NumeracaoInteira As Integer

        '## colocar por definição o método de custeio a padrão
        comboMetodo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.M1_Metodo_de_Custeio_Padrão

        '## verificar se o rodape esta vazio
        If rodapeCodigoProduto.Text = "Novo" Then
            '## vamos pegar o novo código
            NumeracaoInteira = BUSCAR_NOVA_NUMERACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "tb03Produtos", "Numeracao")
            ' The next value of column Numeracao in tb03Produtos is converted to text with length
            ' argument 4 and shown as the manual code. A new product starts as alterable.
            NumeracaoLimitada4 = CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(NumeracaoInteira, 4)

            textoCodigoManual.Text = NumeracaoLimitada4
            rodapeInalteravel.Text = "False"
            textoDesignacao.Focus()

        Else
            oProduto = New Produto17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            ' The product is fetched by code, and the lookup is also given the maximum-limit
            ' setting. The object built on the line above is replaced by this result.
            oProduto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(rodapeCodigoProduto.Text, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)

            ' The footer fields receive the stored raw values that CALCULAR_OS_PRECOS later reads
            ' back as its inputs.
            rodapePrecoDeCompra.Text = oProduto.Preco_de_Compra
            rodapeMargemDeLucro.Text = oProduto.Margem_de_Lucro
            rodapeValorAcrescentado.Text = oProduto.Valor_acrescentado
            rodapePrecoSemDescontoSemIva.Text = oProduto.Preco_de_Venda_sem_Desconto_Sem_Imposto
            rodapeDesconto.Text = oProduto.Desconto_Comercial_de_Promocao
            rodapePrecoComDescontoSemIva.Text = oProduto.Preco_de_Venda_com_Desconto_Sem_Imposto
            rodapeIVA.Text = oProduto.Imposto_de_Consumo
            rodapePrecoComDescontoComIva.Text = oProduto.Preco_de_Venda_Com_Desconto_Com_Imposto

            ' Money labels are formatted with the current currency code and four decimals. The
            ' tax-rate label uses "%" as its unit instead.
            legendaValorAcrescentado.Text = COLOCAR_NO_FORMATO_CLIENTE(oProduto.Valor_acrescentado, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoSemDescontoSemIVA.Text = COLOCAR_NO_FORMATO_CLIENTE(oProduto.Preco_de_Venda_sem_Desconto_Sem_Imposto, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoComDescontoSemIVA.Text = COLOCAR_NO_FORMATO_CLIENTE(oProduto.Preco_de_Venda_com_Desconto_Sem_Imposto, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            legendataXaDoIva.Text = COLOCAR_NO_FORMATO_CLIENTE(oProduto.Taxa_do_IVA, True, "%", 4)
            legendaIVA.Text = COLOCAR_NO_FORMATO_CLIENTE(oProduto.Imposto_de_Consumo, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoComIva.Text = COLOCAR_NO_FORMATO_CLIENTE(oProduto.Preco_de_Venda_Com_Desconto_Com_Imposto, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)

            comboDescontoUnidade.Text = oProduto.DescontoDePromocaoUnidade1
            rodapeDescontoUnidade.Text = oProduto.DescontoDePromocaoUnidade1

            comboMicroCategoria.Text = oProduto.Nome_Categoria
            textoDesignacao.Text = oProduto.Designacao
            textoComentario.Text = oProduto.Comentario

            comboUnidadeGrossista.Text = oProduto.Nome_Unidade
            rodapeCodigoUnidade.Text = oProduto.Codigo_Unidade_Grossista

            rodapeCodigoCategoria.Text = oProduto.Codigo_Micro_Categoria

            textoQuantidadeGrossista.Text = oProduto.QuantidadeGrossista

            textoLimiteMinimo.Text = oProduto.StockMinimo

            rodapeNomeDoImposto.Text = oProduto.NomeDoImposto
            comboImposto.Text = oProduto.NomeDoImposto


            textoLimitePreventivo.Text = oProduto.Stck_Alerta
            ' textoLimiteMinimo is written here and again below. The stock-minimum setting checked
            ' further down decides its final value.
            textoLimiteMinimo.Text = oProduto.StockMinimo
            textoLimiteMaximo.Text = oProduto.StockMaximo
            textoPrecoDeCompra1.Text = oProduto.Preco_de_Compra
            textoTaxa.Text = oProduto.Margem_de_Lucro
            rodapeExpira.Text = oProduto.Este_produto_Expira
            rodapeCodigoCriterio.Text = oProduto.Criterio_do_preco_CODIGO
            rodapeNomeCriterio.Text = oProduto.Criterio_do_preco

            rodapeValeIva.Text = oProduto.Vale_IVA
            textoCodigoBarras.Text = oProduto.Codigo_de_Barras

            textoCodigoManual.Text = oProduto.Codigo_Manual
            ' This overwrites the default costing method set at the start of the method with the
            ' product's own method.
            comboMetodo.Text = oProduto.Met_Custeio

            CARREGAR_FOTO_DOCLIENTE(oProduto.CodigoProduto)

            '## verificar se tem limite maximo
            If NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo = True Then

            Else
                ' When the maximum limit is not in use, the box shows "0 " whatever the product
                ' stores.
                textoLimiteMaximo.Text = "0 "
            End If

            '## coisas sobre o motivo e imposto
            DiregimedoImpostoDaEmpresa_UCASE = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)

            ' Companies outside the two named regimes keep the product's own tax and reason. For
            ' the two named regimes, LISTAR_IMPOSTOS overwrites comboImposto, which was set above,
            ' with the fixed "ISE" tax.
            If DiregimedoImpostoDaEmpresa_UCASE <> "REGIME SIMPLIFICADO" And DiregimedoImpostoDaEmpresa_UCASE <> "REGIME DE EXCLUSÃO" Then
                '## explorar a empresa com Iva
                comboImposto.Text = oProduto.NomeDoImposto
                rodapeCodigoCategoriaImposto.Text = oProduto.CodigoCategoriaImposto
                rodapeCodigoImpostoSige.Text = oProduto.CodigoDoImposto
                rodapeCodigoImpostoAGT.Text = oProduto.CodigoDoImpostoAGT
                rodapeTaxaImposto.Text = oProduto.Taxa_do_IVA

                comboMotivoIsencao.Text = oProduto.Nome_motivo
                rodapeCidgoMotivo.Text = oProduto.CodigoMotivo
                rodapeNomeMotivo.Text = oProduto.Nome_motivo
            Else
                LISTAR_IMPOSTOS()
            End If
            '## coisas sobre o motivo e imposto

            '## controle sobre o stock *********************************************************************************************************************************
            '## verificar se tem StockMinimo

            If NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Usar_limite_minimo = True Then
                textoLimiteMinimo.Text = oProduto.StockMinimo
            Else
                textoLimiteMinimo.Text = "0 "
            End If

            ' The displayed stock comes from this stock query, but the situation text below
            ' compares the product's STOCK property instead.
            Dim st As Integer = le.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(oProduto.CodigoProduto)

            estoqueActual.Text = st


            dataUltimaEntrada.Text = le.BUSCAR_DATA_DA_ULTIMA_ENTRADA(oProduto.CodigoProduto)

            dataUltimaSaida.Text = lh.BUSCAR_DATA_DA_ULTIMA_SAIDA(oProduto.CodigoProduto)


            '#### definir a situação

            If oProduto.STOCK > oProduto.StockMaximo Then

                ' Thresholds are tested from the top down with strict "greater than" comparisons.
                ' With max 100, alert 20 and min 5: stock 150 is excess, 50 is regular, 10 is very
                ' low, and 5 falls through to "mínimo excedido" because 5 is not greater than 5.
                textoEstoqueSituação.Text = "Stoc máximo excedido"
                textoEstoqueSituação.ForeColor = Color.Orange
            Else

                If oProduto.STOCK > oProduto.Stck_Alerta Then

                    textoEstoqueSituação.Text = "Stock regular"
                    textoEstoqueSituação.ForeColor = Color.Green
                Else


                    If oProduto.STOCK > oProduto.StockMinimo Then

                        textoEstoqueSituação.Text = "Stock Muito baixo"
                        textoEstoqueSituação.ForeColor = Color.Orange
                    Else
                        '## esta carecendo

                        textoEstoqueSituação.Text = "Stock mínimo excedido"
                        textoEstoqueSituação.ForeColor = Color.Red

                    End If

                End If

            End If


            '#### definir a situação

            '## controle sobre o stock *********************************************************************************************************************************

            If oProduto.DescontoDePromocaoUnidade1 <> "%" Then
                textoDesconto.Text = oProduto.Desconto_Comercial_de_Promocao
            Else
                textoDesconto.Text = oProduto.TaxaDesconto_de_Promocao
            End If

            ' Once the product has been sold, rodapeInalteravel becomes "True" and the designation
            ' turns blue to mark it.
            If pp.ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO(rodapeCodigoProduto.Text) Then

                textoDesignacao.ForeColor = Color.Black
                rodapeInalteravel.Text = "False"
            Else

                textoDesignacao.ForeColor = Color.Blue
                rodapeInalteravel.Text = "True"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric discount text counts as 0, so prices are still recalculated. A negative discount
    ''' skips the recalculation.
    ''' </summary>
    Private Sub ADICIONAR_DESCONTO()

        Dim ValorDoDesconto As Double = 0

        ValorDoDesconto = 0
        If IsNumeric(rodapeDesconto.Text) Then
            ' Every dot is removed before conversion, so dots are treated as thousands separators:
            ' "1.500" becomes 1500. The same parsing is used in CALCULAR_OS_PRECOS.
            ValorDoDesconto = CDbl(rodapeDesconto.Text.Replace(".", ""))
        End If

        If ValorDoDesconto >= 0 Then
            CALCULAR_OS_PRECOS()
        End If
    End Sub

    ''' <summary>
    ''' Reads its inputs only from the footer fields, so those must be filled (by loading or by the
    ''' user) before calling. Empty or non-numeric inputs count as 0.
    ''' </summary>
    Private Sub CALCULAR_OS_PRECOS()
        'exemplo:
        '## eu tenho
        'PC = 500,00
        'ML = 2 
        'VA = 10,00
        'PD1 = 510,00  ==> PC + VA
        'DSCP = 110,00 
        'PD2 = 400,00 ==> PD1 - DSCP
        'IVA = 14 
        'PD3 = 456,00 ==> PD2 + (PD2*IVA)

        Dim Desconto_Comercial_de_Promocao As Double
        Dim Preco_de_Compra As Double    'Pc
        Dim Imposto As Double
        Dim ValorAcrescentado As Double
        Dim DescontoDePromocaoUnidade1 As String

        '## variaveis necessárias
        Dim Preco_do_Iva As Double
        Dim ImpostoDeConsumo As Double
        Dim PrecoSemDescontoSemIVA As Double
        Dim MargemDeLucro As Double
        Dim Preco_de_Venda_Com_Desconto_Sem_Imposto As Double
        Dim PrecoComImpostoDeConsumo As Double



        ' Any exception ends the method with no message. Labels and footer fields written before
        ' the failure keep their new values, and later ones keep their old values.
        Try

            '## dar o valor do preco de compra

            Preco_de_Compra = 0
            If IsNumeric(rodapePrecoDeCompra.Text) Then
                Preco_de_Compra = CDbl(rodapePrecoDeCompra.Text.Replace(".", ""))
                Preco_de_Compra = DEFINIR_PRECISAO_DECIMAL(Preco_de_Compra, 4)
            End If

            '## dar o valor de imposto


            Imposto = 0
            If IsNumeric(rodapeTaxaImposto.Text) Then
                Imposto = CDbl(rodapeTaxaImposto.Text.Replace(".", ""))
                Imposto = DEFINIR_PRECISAO_DECIMAL(Imposto, 4)
            End If


            ' Like price, tax and discount, an empty or non-numeric margin counts as 0, so the
            ' labels and footer values below are still rewritten. Only the tax-rate label's
            ' visibility is set here; its text still comes from the product load.
            legendataXaDoIva.Visible = True

            ''## obter a margem de lucro
            MargemDeLucro = 0
            If IsNumeric(rodapeMargemDeLucro.Text) Then
                MargemDeLucro = CDbl(rodapeMargemDeLucro.Text.Replace(".", ""))
                MargemDeLucro = DEFINIR_PRECISAO_DECIMAL(MargemDeLucro, 4)
            End If

            '## obter valorAcrescentado 
            ValorAcrescentado = DEFINIR_PRECISAO_DECIMAL(Preco_de_Compra * (MargemDeLucro / 100), 4)

            PrecoSemDescontoSemIVA = DEFINIR_PRECISAO_DECIMAL(Preco_de_Compra + ValorAcrescentado, 4)


            '## dar o valor do desconto


            Desconto_Comercial_de_Promocao = 0
            Preco_do_Iva = 0

            ' The discount unit is read only when the discount amount is numeric. Otherwise the
            ' discount, held in Preco_do_Iva, stays 0.
            If IsNumeric(rodapeDesconto.Text) Then
                Desconto_Comercial_de_Promocao = CDbl(rodapeDesconto.Text.Replace(".", ""))
                Desconto_Comercial_de_Promocao = DEFINIR_PRECISAO_DECIMAL(Desconto_Comercial_de_Promocao, 4)

                '## obter o desconto em moeda


                '## verficar se é moeda, ou se é percentagem
                DescontoDePromocaoUnidade1 = UCase(rodapeDescontoUnidade.Text)

                ' The unit is upper-cased first, so "Kz" and "Kwanzas" match and the amount is
                ' subtracted as money.
                If DescontoDePromocaoUnidade1 = "KZ" Or DescontoDePromocaoUnidade1 = "KWANZA" Or DescontoDePromocaoUnidade1 = "KWANZAS" Then
                    Preco_do_Iva = Desconto_Comercial_de_Promocao
                ElseIf DescontoDePromocaoUnidade1 = "%" Then
                    ' A percentage discount is taken from the pre-discount price: with 510 and
                    ' 10%, the discount is 51, leaving 459.
                    Preco_do_Iva = PrecoSemDescontoSemIVA * Desconto_Comercial_de_Promocao / 100
                    Preco_do_Iva = DEFINIR_PRECISAO_DECIMAL(Preco_do_Iva, 4)
                Else
                    MessageBox.Show("A unidade de desconto seleccionada não é válida")
                    ' An unrecognised unit shows a message and falls back to no discount, and the
                    ' calculation continues.
                    Preco_do_Iva = 0
                End If

            End If


            '## result
            Preco_de_Venda_Com_Desconto_Sem_Imposto = DEFINIR_PRECISAO_DECIMAL(PrecoSemDescontoSemIVA - Preco_do_Iva, 4)


            '## obter o preco de imposto
            ImpostoDeConsumo = DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda_Com_Desconto_Sem_Imposto * (Imposto / 100), 4)


            PrecoComImpostoDeConsumo = DEFINIR_PRECISAO_DECIMAL(Preco_de_Venda_Com_Desconto_Sem_Imposto + (ImpostoDeConsumo), 4)


            legendaValorAcrescentado.Text = COLOCAR_NO_FORMATO_CLIENTE(ValorAcrescentado, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoSemDescontoSemIVA.Text = COLOCAR_NO_FORMATO_CLIENTE(PrecoSemDescontoSemIVA, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoComDescontoSemIVA.Text = COLOCAR_NO_FORMATO_CLIENTE(Preco_de_Venda_Com_Desconto_Sem_Imposto, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            legendaIVA.Text = COLOCAR_NO_FORMATO_CLIENTE(ImpostoDeConsumo, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoComIva.Text = COLOCAR_NO_FORMATO_CLIENTE(PrecoComImpostoDeConsumo, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)


            ' The results are written back so that later calls and the save code read the rounded
            ' values. Cost and margin are also replaced by their parsed, rounded forms.
            rodapeValorAcrescentado.Text = ValorAcrescentado
            rodapePrecoSemDescontoSemIva.Text = PrecoSemDescontoSemIVA
            rodapePrecoComDescontoSemIva.Text = Preco_de_Venda_Com_Desconto_Sem_Imposto
            rodapeIVA.Text = ImpostoDeConsumo
            rodapePrecoDeCompra.Text = Preco_de_Compra
            rodapeMargemDeLucro.Text = MargemDeLucro
            rodapePrecoComDescontoComIva.Text = PrecoComImpostoDeConsumo


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Saves the picture currently shown in FotoFornecedor to tb03Produtos for the given product
    ''' code, using the main connection string. It writes only when the path field holds something
    ''' other than "Vazio".
    ''' </summary>
    Private Sub ACTUALIZAR_FOTO(Codigo_Produto50 As String)
        '--------------------------actulizando a foto do cliente caso exista---------------

        If Not (rodapeCaminhoDaFoto.Text = "Vazio") And Not (rodapeCaminhoDaFoto.Text = "Vazio") Then
            Dim stringConexao As String
            Dim tabelaDestino As String
            Dim parametroDestino As String
            Dim clienteRef As String

            stringConexao = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            tabelaDestino = "tb03Produtos"
            parametroDestino = "CodigoProduto"
            clienteRef = Codigo_Produto50

            FotografiaNova17.Actalizar_Foto_Num_Banco_com_quadro(stringConexao, tabelaDestino, FotoFornecedor, parametroDestino, clienteRef)
        End If
    End Sub

End Class
