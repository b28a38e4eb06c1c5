' Gathers the product form's controls into typed values and saves them through pp, either adding a
' new product with its photo and an optional initial stock or updating an existing one.
' VALIDAR_TODOS_CAMPOS walks the required fields in a fixed order, flags the first empty one and
' toggles botaoAdicionar, then hands over to VALIDAR_STOCK_INICIAL, which checks the initial-stock
' quantity, its unit and its expiry date. QUANDO_DIGITAS_O_STOC_INICIAL shows or hides the stock
' controls and then runs both checks. Hidden "rodape" controls carry the shared state: codes,
' flags kept as "True"/"False" text, and the "Novo" marker that separates a new product from an
' existing one. BUSCAR_UM_IMPOSTO fills the tax and exemption fields that CADASTRAR_OU_EDITAR
' reads later.
Imports System.Data.SqlClient
Imports Lanrobex
Imports Torvalor.Converter
Imports Torvalor.Tempo
Imports Torvalor.Validar
Partial Public Class F02ProdutosPro
    Inherits Form


    ''' <summary>
    ''' Saving is allowed only when neither hidden exemption-reason field holds "VAZIO" in any
    ''' letter case. BUSCAR_UM_IMPOSTO writes "Vazio" into both when the tax code is "ISE", so an
    ''' exempt tax blocks the save until a reason is chosen. After that, the exact text "Novo" in
    ''' rodapeCodigoProduto sends the values to ADICIONAR1, and any other text sends them to
    ''' Actualiar with that text as the product code.
    ''' </summary>
    Private Sub CADASTRAR_OU_EDITAR()

        ' Holds the manual-code text box's content as typed. It is passed unchanged to both the
        ' insert call and the update call.
        Dim CampoUsarCodigoManual As String
        '=================================================================================
        Dim campoCodigoCategoria As String
        Dim CampoCodigoProduto As String
        Dim CampoCodigoDeBarras As String
        Dim CampoDesignacao As String
        Dim CampoCodigoUnidade As String
        Dim CampoQuantidade As Integer
        Dim CampoLimiteMinimo As Integer
        Dim CampoLimiteMaximo As Integer

        Dim CampoComentaro As String
        Dim CampoLimitePreventivo As Integer

        Dim CampoMetodoCusteio As String
        Dim CampoNomeMicroCategoria As String
        Dim CampoCodigoMicroCategoria As String
        Dim CampoUsaLoteSerie As Boolean

        Dim CampoMoeda As Boolean
        Dim CampoAdicionarLote As Boolean
        Dim CampoAdicionarSerie As Boolean
        Dim CampoMargemDeLucro As Double
        Dim CampoPrecoDeCompraModificado As String
        Dim CampoPrecoDeCompra As String
        Dim CampoCodigoImpostoSige As String

        Dim CampoCodigoImpostoAGT As String
        Dim CampoImposto As String
        Dim CampoCodigoCategoriaImposto As String '-------------------------------------------------------------------
        Dim CampoTaxaImposto As Double

        Dim CampoCodigoMotivoIsencao As String
        Dim CampoMotivoIsencao As String

        Dim CampoTempoDeGarantia As Integer
        Dim CampoPrecoDeVendaComIva As Double
        Dim CampoPrecoDeVendaSemIva As Double
        Dim CampoEstoqueActual As String

        Dim CamposUnidadeGrossista As String
        Dim CamposMicroCategoria As String
        Dim CamposNomeGrossista As String
        Dim CampoExpira As Boolean

        Dim CampoPrecoVendaSemDescontoSemIva As Double
        Dim CampoCriarSefistica_da_Venda_LM As String
        Dim CampoTipoDocumento As String
        Dim UnidadeDeDesconto As String
        Dim UsarLeitor As Boolean
        Dim CampoDesconto As Double
        Dim CampoValorDoDesconto As Double
        Dim CampoEmProcessoDeDesconto As Boolean

        Dim datacampo As Date

        Dim CampoPrecoDeCustoAlternativo As Double
        '=================================================================================

        If Not UCase(rodapeCidgoMotivo.Text) = "VAZIO" And Not UCase(rodapeNomeMotivo.Text) = "VAZIO" Then

            ' Tax codes, category, unit and product code come from hidden controls that earlier
            ' lookups filled, not from anything the user typed.
            CampoCodigoImpostoSige = rodapeCodigoImpostoSige.Text
            CampoCodigoCategoria = rodapeCodigoCategoria.Text
            CampoCodigoProduto = rodapeCodigoProduto.Text
            CampoCodigoDeBarras = textoCodigoBarras.Text
            CampoDesignacao = textoDesignacao.Text
            CampoCodigoUnidade = rodapeCodigoUnidade.Text
            ' The And operators here do not short-circuit, so every box is tested each time. A
            ' maximum limit that is empty or a single space passes this test and is later stored
            ' as 0.
            If Not (IsNumeric(textoQuantidadeGrossista.Text) And IsNumeric(textoLimiteMinimo.Text) And IsNumeric(textoTempoDeGarantia.Text) And IsNumeric(textoLimitePreventivo.Text) And (textoLimiteMaximo.Text = "" Or textoLimiteMaximo.Text = " " Or IsNumeric(textoLimiteMaximo.Text))) Then
                MessageBox.Show("Por favor, informe apenas números nas quantidades, limites e garantia!", "Notificação",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' These casts need whole-number text. VALIDAR_TODOS_CAMPOS checks these boxes only for
            ' being non-empty, so the numeric test above stops the save before anything is saved.
            CampoQuantidade = CType(textoQuantidadeGrossista.Text, Integer)

            CampoLimiteMinimo = CType(textoLimiteMinimo.Text, Integer)
            CampoLimiteMaximo = 0
            If textoLimiteMaximo.Text <> "" And textoLimiteMaximo.Text <> " " Then CampoLimiteMaximo = CType(textoLimiteMaximo.Text, Integer)

            CampoComentaro = textoComentario.Text
            ' This hidden price is not part of the numeric test above, so it must already hold
            ' number text. CType to Double throws on anything else, before any save happens.
            CampoPrecoVendaSemDescontoSemIva = DEFINIR_PRECISAO_DECIMAL(CType(rodapePrecoSemDescontoSemIva.Text, Double), 4)

            CampoLimitePreventivo = textoLimitePreventivo.Text
            CampoMetodoCusteio = comboMetodo.Text
            ' CBool turns the hidden flag into a Boolean, and storing that in a String gives
            ' "True" or "False". BUSCAR_UM_IMPOSTO sets the flag False for an "ISE" tax and True
            ' for any other tax.
            CampoCriarSefistica_da_Venda_LM = CBool(rodapeValeIva.Text)
            CampoNomeMicroCategoria = rodapeNomeCriterio.Text
            CampoCodigoMicroCategoria = rodapeCodigoCriterio.Text
            CampoUsaLoteSerie = True 'este campo não tem ui ent a True por defeito
            CampoMoeda = False
            ' The margin and the tax rate go through DEFINIR_PRECISAO_DECIMAL with 4. Like the
            ' price above, their hidden controls must hold number text, or CType throws.
            CampoMargemDeLucro = DEFINIR_PRECISAO_DECIMAL(CType(rodapeMargemDeLucro.Text, Double), 4)
            CampoTaxaImposto = DEFINIR_PRECISAO_DECIMAL(CType(rodapeTaxaImposto.Text, Double), 4)

            ' These codes have passed the "VAZIO" gate, so each holds a real exemption reason or
            ' the default reason that BUSCAR_UM_IMPOSTO chose.
            CampoCodigoMotivoIsencao = rodapeCidgoMotivo.Text
            CampoMotivoIsencao = rodapeNomeMotivo.Text

            CampoTempoDeGarantia = CType(textoTempoDeGarantia.Text, Integer)
            CampoImposto = rodapeNomeDoImposto.Text
            CampoCodigoImpostoAGT = rodapeCodigoImpostoAGT.Text
            CampoCodigoCategoriaImposto = rodapeCodigoCategoriaImposto.Text
            ' The remaining text fields are copied as they are, with no trimming or checks.
            CampoUsarCodigoManual = textoCodigoManual.Text
            CampoEstoqueActual = estoqueActual.Text
            CamposMicroCategoria = comboMicroCategoria.Text
            CamposUnidadeGrossista = comboUnidadeGrossista.Text
            CamposNomeGrossista = roapeApeidoUnidade.Text

            ' rodapeExpira must hold boolean text at this point, because CBool throws on values
            ' such as "Vazio".
            CampoExpira = CBool(rodapeExpira.Text)

            ' These values are fixed here and are not read from any control.
            CampoValorDoDesconto = 0.0
            CampoAdicionarLote = False
            CampoAdicionarSerie = False
            CampoPrecoDeVendaComIva = 0.0
            CampoPrecoDeVendaSemIva = 0.0

            CampoTipoDocumento = "VD"

            ' The discount is rounded with the same helper as the prices. A positive value marks
            ' the product as being in a discount. Example: "5" gives 5.0, so the flag is True; "0"
            ' leaves it False.
            CampoDesconto = DEFINIR_PRECISAO_DECIMAL(CType(rodapeDesconto.Text, Double), 4)
            UnidadeDeDesconto = rodapeDescontoUnidade.Text

            CampoEmProcessoDeDesconto = False
            If CampoDesconto > 0 Then CampoEmProcessoDeDesconto = True

            '''''''''''''''''''''''''''''''''''''
            datacampo = textoDataExpiracao.Value.Date
            '''''''''''''''''''''''''''''''''''''

            UsarLeitor = CBool(rodapeUsarLeitor.Text)

            ' Both purchase-price text arguments are sent as empty strings. The purchase price
            ' itself travels as CampoPrecoDeCustoAlternativo, read from rodapePrecoDeCompra.
            CampoPrecoDeCompraModificado = ""
            CampoPrecoDeCompra = ""
            CampoPrecoDeCustoAlternativo = DEFINIR_PRECISAO_DECIMAL(CType(rodapePrecoDeCompra.Text, Double), 4)

            ' The comparison is case-sensitive, so only the exact text "Novo" takes the insert
            ' path.
            If rodapeCodigoProduto.Text = "Novo" Then
                '**********************************

                If Not CBool(pp.JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(rodapeCodigoProduto.Text, textoDesignacao.Text)) Then
                    ' This call runs only after the duplicate-name check above finds no other
                    ' product with this designation. ADICIONAR1 takes the expiry date and no
                    ' current-stock value. Actualiar takes the opposite: current stock but no
                    ' date, and it reads the discount unit straight from rodapeDescontoUnidade.
                    ' Keep the two argument lists in step when you add a column.
                    Dim ValorRetornado = pp.ADICIONAR1(CampoCodigoCategoriaImposto, CampoDesignacao, CampoPrecoVendaSemDescontoSemIva, CampoCodigoCategoria,
                                                       CampoCodigoUnidade, CampoQuantidade, CampoLimiteMinimo,
                                                       CampoLimiteMaximo, CampoComentaro, CampoLimitePreventivo,
                                                       CampoMetodoCusteio, CampoCodigoDeBarras, CampoNomeMicroCategoria,
                                                       CampoCodigoMicroCategoria, CampoCriarSefistica_da_Venda_LM,
                                                       CampoMoeda,
                                                       CampoMargemDeLucro,
                                                       CampoPrecoDeCompraModificado, CampoPrecoDeCompra,
                                                       CampoPrecoDeCustoAlternativo, CampoEmProcessoDeDesconto,
                                                       CampoDesconto, UnidadeDeDesconto, CampoTaxaImposto,
                                                       CampoCodigoMotivoIsencao, CampoMotivoIsencao, CampoCodigoImpostoSige,
                                                       CampoTempoDeGarantia, CampoImposto, CampoCodigoImpostoAGT,
                                                       CampoUsarCodigoManual, UsarLeitor, CampoExpira, CamposMicroCategoria,
                                                       CamposUnidadeGrossista, CamposNomeGrossista, datacampo)

                    ' "Vazio" is how the insert reports failure. Any other return value is used as
                    ' the new product's code for the photo and the stock steps below.
                    If ValorRetornado <> "Vazio" Then

                        ' The photo is saved after the insert because it needs the code that
                        ' ADICIONAR1 returned.
                        Call ACTUALIZAR_FOTO(ValorRetornado)

                        ' Stock text that is missing or not numeric leaves the initial stock at 0,
                        ' which skips the stock step without showing any warning.
                        Dim stockIncial As Integer = 0

                        If IsNumeric(textoStockInicial.Text) Then stockIncial = CType(textoStockInicial.Text, Integer)

                        ' An initial stock is recorded only when it is positive and the check on
                        ' rr for today's date passes. In every branch the product itself is
                        ' already saved.
                        If stockIncial > 0 Then
                            If rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date) Then
                                ' ADICIONAR_STOCK_INICIAL gets the new product's code. Its result
                                ' only chooses which message appears, and the form closes either
                                ' way.
                                If ADICIONAR_STOCK_INICIAL(ValorRetornado) Then
                                    MessageBox.Show("O produto foi registado com sucesso!" & vbNewLine &
                                                    "Juntamente com o seu stock inicial.", "Verificação",
                                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    ' Each successful insert branch closes the form after its
                                    ' message, so the form never stays open once a product has
                                    ' been created.
                                    Me.Close()
                                Else
                                    MessageBox.Show("O produto foi registado com sucesso!" & vbNewLine &
                                                    "Mas, não foi possível adicionar  o SOTCK inicial.",
                                                    "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Me.Close()
                                End If
                            Else
                                ' The date check failed here. The product remains saved and only
                                ' the initial stock is left out.
                                MessageBox.Show("O produto foi cadastrado com sucesso!" & vbNewLine &
                                                "Mas, o SOTCK inicial não foi registado" & "Porque o  diário ainda não foi rubricado!",
                                                "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Me.Close()
                            End If
                        Else
                            ' A zero initial stock reaches this branch, which reports a plain
                            ' save.
                            MessageBox.Show("Dados gravados com sucesso!", "Notificação", MessageBoxButtons.OK,
                                            MessageBoxIcon.Information)
                            Me.Close()
                        End If


                    Else

                        ' A failed insert leaves the form open, so the user can correct the data
                        ' and save again.
                        MessageBox.Show(EU2.Adjectivo & "Lamentamos: Não foi possível concluir a operação!" & vbNewLine &
                                        "Revise os dados e tente novamente", "Resposta", MessageBoxButtons.OK,
                                        MessageBoxIcon.Exclamation)

                    End If 'end if valor retornado
                Else
                    ' A duplicate name stops the insert with no database write, and the form stays
                    ' open.
                    MessageBox.Show("Este produto já existe no sistema!")
                    '***********************************
                End If
            Else
                ' Actualiar is compared with True. Only that result shows the success message,
                ' saves the photo and closes the form.
                If pp.Actualiar(CampoCodigoCategoriaImposto, CampoCodigoCategoria, CampoCodigoProduto,
                                CampoDesignacao, CampoCodigoUnidade, CampoQuantidade, CampoLimiteMinimo,
                                CampoLimiteMaximo, CampoComentaro, CampoPrecoVendaSemDescontoSemIva, CampoLimitePreventivo,
                                CampoCodigoDeBarras, CampoMetodoCusteio, CampoNomeMicroCategoria,
                                CampoCodigoMicroCategoria, CampoCriarSefistica_da_Venda_LM, CampoMoeda,
                                CampoMargemDeLucro, CampoPrecoDeCompraModificado,
                                CampoPrecoDeCompra, CampoPrecoDeCustoAlternativo, CampoEmProcessoDeDesconto, CampoDesconto,
                                rodapeDescontoUnidade.Text, CampoTaxaImposto, CampoCodigoMotivoIsencao,
                                CampoMotivoIsencao, CampoCodigoImpostoSige, CampoTempoDeGarantia,
                                CampoImposto, CampoCodigoImpostoAGT, CampoUsarCodigoManual, CampoEstoqueActual,
                                CampoExpira, CamposMicroCategoria, CamposUnidadeGrossista, CamposNomeGrossista) = True Then

                    ' The success message appears before the photo is updated, so the user sees it
                    ' even if the photo step takes time.
                    MessageBox.Show("Dados gravados com sucesso!", "Notificação", MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)

                    'ACTUALIZAR FOTO
                    Call ACTUALIZAR_FOTO(CampoCodigoProduto)
                    Me.Close()
                Else
                    ' A failed update shows the same message as a failed insert and leaves the
                    ' form open.
                    MessageBox.Show(EU2.Adjectivo & "Lamentamos: Não foi possível concluir a operação!" & vbNewLine &
                                    "Revise os dados e tente novamente", "Resposta", MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation)

                End If
            End If
        Else
            ' This is reached whenever a hidden exemption field still holds "Vazio", which is the
            ' state BUSCAR_UM_IMPOSTO leaves after picking an "ISE" tax.
            MessageBox.Show("Por favor, seleccione o Motivo de Isenção de imposto!", "JALNEVAN/Notificação",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    '*************************************************************
    '*************************************************************
    '*************************************************************
    '*************************************************************

    'Pequenas Validações


    Private Function Valida_Foto() As Boolean

        ' Returns True in every case. CARREGAR_FOTO calls it and ignores the result.
        Return True

    End Function

    ''' <summary>
    ''' Shows whether the barcode text can be used and writes "True" or "False" into
    ''' rodapeBarcodeEmDia. A non-empty code passes when pp reports no other product using it. An
    ''' empty code fails. If the scanner setting is off, the code always passes.
    ''' </summary>
    Private Sub VALIDAR_BAR_CODE()

        ' The setting goes through UCase as text, and the result is converted back to Boolean.
        ' This works only when it reads as "TRUE" or "FALSE".
        Dim CampoUsarCodigoBarras As Boolean = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS)

        Dim BarCodeRetornados = textoCodigoBarras.Text()
        Dim Barcode_valida As Boolean
        Dim Codigo_de_produto = rodapeCodigoProduto.Text

        ' The current product code is passed with the barcode so that the product's own barcode
        ' does not count as a duplicate.
        If CampoUsarCodigoBarras Then
            If BarCodeRetornados.Length > 0 Then

                'ACCAO DA VALIDAÇÃO DO BARCODE AQUI *PRODUTOPRO*
                Barcode_valida = pp.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(Codigo_de_produto,
                                                                                           BarCodeRetornados)

                ' The lookup is True when another product already has this code, so Not
                ' Barcode_valida is the unique case.
                If Not Barcode_valida Then
                    legendaValidaBarCode.Text = "Código válido!"
                    legendaValidaBarCode.ForeColor = Drawing.Color.Green
                    ' In the valid case the green text is set, but the label stays hidden.
                    legendaValidaBarCode.Visible = False
                    rodapeBarcodeEmDia.Text = "True"
                Else
                    legendaValidaBarCode.Text = "O Código informado já existe!"
                    legendaValidaBarCode.ForeColor = Drawing.Color.Red
                    legendaValidaBarCode.Visible = True
                    rodapeBarcodeEmDia.Text = "False"

                End If
            Else
                ' When the scanner setting is on, an empty barcode counts as invalid.
                legendaValidaBarCode.Text = "O código informado é inválido!"
                legendaValidaBarCode.ForeColor = Drawing.Color.Red
                legendaValidaBarCode.Visible = True
                rodapeBarcodeEmDia.Text = "False"
            End If

        Else
            ' With the scanner setting off, the barcode is always accepted and the label is
            ' hidden.
            legendaValidaBarCode.Text = "Não usamos Código de barras!"
            rodapeBarcodeEmDia.Text = "True"
            legendaValidaBarCode.ForeColor = Drawing.Color.Black
            legendaValidaBarCode.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Returns True when there is no positive initial stock, or when a unit is chosen and the
    ''' expiry rules pass. It writes its own text into LegendaValidacao. It only ever enables
    ''' botaoAdicionar and never disables it.
    ''' </summary>
    Private Function VALIDAR_STOCK_INICIAL() As Boolean

        Dim Vazio As Boolean = UCase(rodapeCodigoProduto.Text) <> "NOVO"
        ' Despite its name, Stockinicial holds the setting for alert days before expiry. It is
        ' compared with the days left until the expiry date.
        Dim Stockinicial As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento
        Dim Retorno As Boolean = False
        Dim Quantidade As Double = 0

        ' Text that is not numeric leaves the quantity at 0, which takes the accepting branch at
        ' the end.
        If IsNumeric(textoStockInicial.Text) Then Quantidade = textoStockInicial.Text

        If Quantidade > 0 Then

            ' The unit counts as chosen as soon as the combo's text is not empty.
            Dim diaDade_foi_escolhido As Boolean = comboUnidadesDoEstoque.Text <> ""
            If diaDade_foi_escolhido Then


                'tenho os dois dados, agora vamos ao que interessa

                Dim JaExpira As Boolean = UCase(rodapeExpira.Text) <> "VAZIO" AndAlso rodapeExpira.Text.Length > 2 AndAlso CType(rodapeExpira.Text, Boolean)

                ' JaExpira, set just above, uses AndAlso. "Vazio" and text of two characters or
                ' fewer are stopped before CType, so only boolean text is converted.
                Dim validadeinicial As Date

                ' The expiry date defaults to today. It is replaced only when the picker's text is
                ' longer than five characters, and CDate then parses that text.
                validadeinicial = Now.Date

                If textoDataExpiracao.Text.Length > 5 Then validadeinicial = CDate(textoDataExpiracao.Text)

                Dim VALIDADE2 As Date
                VALIDADE2 = Now.Date

                Dim DIAS_RESTANTES_ATE_EXPIRAO As Integer

                ' Days left are counted from today to the expiry date, in that argument order.
                DIAS_RESTANTES_ATE_EXPIRAO = Dias_Restantes_desta_data_para_aquela_data(VALIDADE2, validadeinicial)

                ' validade_maior is True when the expiry date is after today, or when the product
                ' does not expire at all.
                Dim validade_maior As Boolean = validadeinicial > VALIDADE2 Or JaExpira = False

                ' A product that does not expire, or an expiring one dated today or earlier, goes to
                ' the inner test. An expiring product dated after today passes only when its days
                ' remaining exceed the alert days. Example: alert 30 days, expiry in 10 days,
                ' expiring product: the stock is rejected as about to expire.
                If DIAS_RESTANTES_ATE_EXPIRAO > Stockinicial Or JaExpira = False Or validadeinicial <= VALIDADE2 Then

                    ' A product that does not expire always passes here. An expiring product dated
                    ' today or earlier fails. Example: an expiring product dated yesterday passes
                    ' the outer test through its date, but validade_maior is False, so the user is
                    ' told the date must be later than today.
                    If validade_maior Then
                        LegendaValidacao.Text = "Todos campos estão correctamente preenchidos"
                        LegendaValidacao.ForeColor = Drawing.Color.Green

                        validaDataExpiracao.Visible = False
                        botaoAdicionar.Enabled = True
                        Retorno = True
                    Else

                        LegendaValidacao.Text = "A data de expiração deve ser superios à hoje"
                        validaDataExpiracao.Visible = True
                        LegendaValidacao.ForeColor = Drawing.Color.Red
                        Retorno = False
                    End If
                Else

                    ' The message reports the computed days. Example: 10 days left gives "Produto
                    ' prestes a expirar, já só faltam 10 dias".
                    Dim res1 As String = "Produto prestes a expirar, já só faltam "
                    Dim res2 As String = DIAS_RESTANTES_ATE_EXPIRAO & " dias"


                    LegendaValidacao.Text = res1 & res2

                    validaDataExpiracao.Visible = True
                    LegendaValidacao.ForeColor = Drawing.Color.Red
                    Retorno = False
                End If
            Else
                ' A positive quantity without a unit is rejected, whatever the date.
                LegendaValidacao.Text = "Deve seleccionar a unidade do stock inicial"
                validaDataExpiracao.Visible = True
                LegendaValidacao.ForeColor = Drawing.Color.Red
                Retorno = False
            End If
        Else
            ' With no positive initial stock, both branches clear the label and the stock check
            ' passes.
            If Vazio Then
                LegendaValidacao.Text = ""
            Else
                LegendaValidacao.Text = ""
            End If
            LegendaValidacao.ForeColor = Drawing.Color.Green

            validaDataExpiracao.Visible = False
            botaoAdicionar.Enabled = True
            Retorno = True
        End If
        Return Retorno
    End Function


    ''' <summary>
    ''' Runs when the initial-stock text changes. The unit and date controls are shown only for a
    ''' new product with a positive quantity, and the date only when rodapeExpira reads True. It
    ''' then runs the full field check, whose result is discarded, and returns the stock check's
    ''' result.
    ''' </summary>
    Private Function QUANDO_DIGITAS_O_STOC_INICIAL() As Boolean

        ' JaExpira is never changed, so the date controls' visibility depends only on exitente.
        Dim JaExpira As Boolean = True
        Dim vazio As Boolean

        Dim exitente As Boolean = False

        ' y stops CType from meeting "Vazio" or text too short to be a boolean. If y is False,
        ' exitente stays False and the date stays hidden.
        Dim y As Boolean = (UCase(rodapeExpira.Text) <> "VAZIO") And (rodapeExpira.Text.Length > 2)

        If y Then

            exitente = CType(rodapeExpira.Text, Boolean)

        End If

        Dim IniQua As Double

        Dim Teste_Quantidade = False

        If IsNumeric(textoStockInicial.Text) Then

            ' Only a numeric value above zero counts as an initial stock.
            Teste_Quantidade = CType(textoStockInicial.Text, Double) > 0

        End If

        ' In this function vazio is True for a new product, which is the opposite of the Vazio
        ' variables in the other two checks.
        vazio = (UCase(rodapeCodigoProduto.Text) = "NOVO")
        IniQua = 0.0
        If Teste_Quantidade And vazio Then
            comboUnidadesDoEstoque.Visible = True
            textoDataExpiracao.Visible = JaExpira And exitente
            legendaDataExpiracao.Visible = JaExpira And exitente
        Else
            comboUnidadesDoEstoque.Visible = False
            textoDataExpiracao.Visible = False
            legendaDataExpiracao.Visible = False
        End If

        'validando todos os campos
        VALIDAR_TODOS_CAMPOS()

        ' The stock check runs last, after the full field check.
        Return VALIDAR_STOCK_INICIAL()

    End Function

    'FUNCAO usada para validar se o produto pode ser adicionado
    Private Function VALIDAR_TODOS_CAMPOS() As Boolean

        ' The label starts red. Each failure branch below only sets its text, and the green colour
        ' is applied only on full success.
        LegendaValidacao.ForeColor = Drawing.Color.Red

        Dim Vazio As Boolean
        Dim EXISTIA As Boolean
        Dim Retorno As Boolean = False
        Dim InicialValida As Boolean

        ' And binds tighter than Or, so this reads: manual codes are off, or (the code box is not
        ' empty and rodapeCodigoManualValido reads "TRUE"). Example: with manual codes on and the
        ' flag "FALSE", the check fails even when a code is typed.
        If Not NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_UsarCodigoManual Or Qualquer_campo_de_texto_nao_vazio(textoCodigoManual.Text) And UCase(rodapeCodigoManualValido.Text) = "TRUE" Then

            validaCodigoManual.Visible = False
            botaoAdicionar.Enabled = True
            ' Only a non-empty barcode is required here. Uniqueness is shown separately by
            ' VALIDAR_BAR_CODE through rodapeBarcodeEmDia.
            If Not NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS Or textoCodigoBarras.Text <> "" Then

                validaCodigoDeBarras1.Visible = False
                botaoAdicionar.Enabled = True

                ' A name needs at least two characters. Example: "A" fails and "AB" passes.
                If textoDesignacao.Text <> "" And textoDesignacao.Text.Length > 1 Then
                    validaNome.Visible = False
                    botaoAdicionar.Enabled = True
                    If comboMicroCategoria.Text <> "" Then
                        validaCategoria.Visible = False
                        botaoAdicionar.Enabled = True
                        ' The unit code must not be empty or the exact text "Vazio".
                        If rodapeCodigoUnidade.Text <> "" And rodapeCodigoUnidade.Text <> "Vazio" Then
                            validaUnidade.Visible = False
                            botaoAdicionar.Enabled = True
                            If textoQuantidadeGrossista.Text <> "" Then
                                validaQuantidade.Visible = False
                                botaoAdicionar.Enabled = True
                                If comboMetodo.Text <> "" Then
                                    validaMetodoDeCusteio.Visible = False
                                    botaoAdicionar.Enabled = True
                                    If comboImposto.Text <> "" Then
                                        validaTipoDeImposto.Visible = False
                                        botaoAdicionar.Enabled = True
                                        ' A reason is required only for an "ISE" tax. Example:
                                        ' with code "IVA" this passes even when the reason combo
                                        ' is empty.
                                        If comboMotivoIsencao.Text <> "" Or UCase(rodapeCodigoImpostoAGT.Text) <> "ISE" Then
                                            validaMotivoDeIsencao.Visible = False
                                            botaoAdicionar.Enabled = True
                                            ' PRECO_DE_PRODUTO and TAXA decide on the text. Any
                                            ' False result stops the chain at that field.
                                            If PRECO_DE_PRODUTO(textoPrecoDeCompra1.Text) Then
                                                validaPrecoDeCompra.Visible = False
                                                botaoAdicionar.Enabled = True
                                                If textoTaxa.Text <> "" And TAXA(textoTaxa.Text) Then
                                                    validaMargemDeLucro.Visible = False
                                                    botaoAdicionar.Enabled = True
                                                    If textoLimiteMinimo.Text <> "" Then
                                                        validaStockMinimo.Visible = False
                                                        botaoAdicionar.Enabled = True
                                                        ' A maximum limit is required only when the
                                                        ' PRODUTO_usar_limite_maximo setting is on.
                                                        If textoLimiteMaximo.Text <> "" Or
                                                           Not NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo Then
                                                            validaStockMaximo.Visible = False
                                                            botaoAdicionar.Enabled = True
                                                            If textoLimitePreventivo.Text <> "" Then
                                                                validaLimiteDeAlerta.Visible = False
                                                                botaoAdicionar.Enabled = True
                                                                If textonumeroONU.Text <> "" Then
                                                                    validaNumeroONU.Visible = False
                                                                    botaoAdicionar.Enabled = True
                                                                    If textoTempoDeGarantia.Text <> "" Then
                                                                        validaGarantia.Visible = False
                                                                        botaoAdicionar.Enabled = True
                                                                        If textoDesconto.Text <> "" Then
                                                                            validaDesconto.Visible = False
                                                                            botaoAdicionar.Enabled = True

                                                                            ' Only here, after every field passes, is the stock
                                                                            ' check run. Vazio is True for an existing product,
                                                                            ' so EXISTIA passes for it whatever the stock check
                                                                            ' returns.
                                                                            InicialValida = VALIDAR_STOCK_INICIAL()
                                                                            Vazio = UCase(rodapeCodigoProduto.Text) <> "NOVO"
                                                                            EXISTIA = InicialValida Or Vazio

                                                                            If EXISTIA Then
                                                                                '================================================
                                                                                LegendaValidacao.Text =
                                                                                    "Todos campos estão correctamente preenchidos!"
                                                                                LegendaValidacao.ForeColor =
                                                                                    Drawing.Color.Green

                                                                                validaDataExpiracao.Visible = False
                                                                                botaoAdicionar.Enabled = True
                                                                                ' The second stock check rewrites LegendaValidacao,
                                                                                ' so the label ends up showing its text. For
                                                                                ' example, it is empty when no initial stock was
                                                                                ' given.
                                                                                VALIDAR_STOCK_INICIAL()
                                                                                Retorno = True
                                                                                '================================================
                                                                            Else
                                                                                '================================================
                                                                                LegendaValidacao.Text =
                                                                                    "Os dados do stock inicial estão incorrectos!"
                                                                                validaDataExpiracao.Visible = True
                                                                                botaoAdicionar.Enabled = False
                                                                                ' This repeat puts the stock check's specific reason
                                                                                ' into the label in place of the general message
                                                                                ' above.
                                                                                VALIDAR_STOCK_INICIAL()
                                                                                '================================================
                                                                            End If
                                                                        Else
                                                                            '================================================
                                                                            LegendaValidacao.Text = "O desconto não foi definido!"
                                                                            validaDesconto.Visible = True
                                                                            botaoAdicionar.Enabled = False
                                                                            '================================================
                                                                        End If
                                                                    Else
                                                                        '========================================================
                                                                        LegendaValidacao.Text =
                                                                            "Por favor, informe  a garantia!"
                                                                        validaGarantia.Visible = True
                                                                        botaoAdicionar.Enabled = False
                                                                        '========================================================
                                                                    End If
                                                                Else
                                                                    '========================================================
                                                                    LegendaValidacao.Text =
                                                                        "Por favor, informe  número ONU!"
                                                                    validaNumeroONU.Visible = True
                                                                    botaoAdicionar.Enabled = False
                                                                    '========================================================
                                                                End If
                                                            Else
                                                                '========================================================
                                                                LegendaValidacao.Text =
                                                                    "Por favor, informe o limite de alerta!"
                                                                validaLimiteDeAlerta.Visible = True
                                                                botaoAdicionar.Enabled = False
                                                                '========================================================
                                                            End If
                                                        Else
                                                            '========================================================
                                                            LegendaValidacao.Text =
                                                                "Por favor, informe o limite máximo!"
                                                            validaStockMaximo.Visible = True
                                                            botaoAdicionar.Enabled = False
                                                            '========================================================
                                                        End If
                                                    Else
                                                        '========================================================
                                                        LegendaValidacao.Text = "Por favor, informe o limite mínimo!"
                                                        validaStockMinimo.Visible = True
                                                        botaoAdicionar.Enabled = False
                                                        '========================================================
                                                    End If
                                                Else
                                                    '========================================================
                                                    LegendaValidacao.Text = "Por favor, informe a margem de lucro!"
                                                    validaMargemDeLucro.Visible = True
                                                    botaoAdicionar.Enabled = False
                                                    '========================================================
                                                End If
                                            Else
                                                '========================================================
                                                LegendaValidacao.Text = "Por favor, informe o preço de compra!"
                                                validaPrecoDeCompra.Visible = True
                                                botaoAdicionar.Enabled = False
                                                '========================================================
                                            End If
                                        Else
                                            '========================================================
                                            LegendaValidacao.Text = "Por favor, informe o motivo de isenção!"
                                            validaMotivoDeIsencao.Visible = True
                                            botaoAdicionar.Enabled = False
                                            '========================================================
                                        End If
                                    Else
                                        '========================================================
                                        LegendaValidacao.Text = "Por favor, informe o tipo de imposto!"
                                        validaTipoDeImposto.Visible = True
                                        botaoAdicionar.Enabled = False
                                        '========================================================
                                    End If
                                Else
                                    '========================================================
                                    LegendaValidacao.Text = "Por favor, informe o método de custeio!"
                                    validaMetodoDeCusteio.Visible = True
                                    botaoAdicionar.Enabled = False
                                    '========================================================
                                End If
                            Else
                                '========================================================
                                LegendaValidacao.Text = "Por favor, informe a quantidade contida na unidade!"
                                validaQuantidade.Visible = True
                                botaoAdicionar.Enabled = False
                                '========================================================
                            End If
                        Else
                            '========================================================
                            LegendaValidacao.Text = "Por favor, informe a unidade!"
                            validaUnidade.Visible = True
                            botaoAdicionar.Enabled = False
                            '========================================================
                        End If
                    Else
                        '========================================================
                        LegendaValidacao.Text = "Por favor, informe a categoria!"
                        validaCategoria.Visible = True
                        botaoAdicionar.Enabled = False
                        '========================================================
                    End If
                Else
                    '========================================================
                    LegendaValidacao.Text = "Por favor, informe o nome do produto!"
                    validaNome.Visible = True
                    botaoAdicionar.Enabled = False
                    '========================================================
                End If
            Else
                '========================================================
                LegendaValidacao.Text = "Por favor, informe o côdigo de barras!"
                validaCodigoDeBarras1.Visible = True
                botaoAdicionar.Enabled = False
                '========================================================
            End If
        Else
            ' The message depends only on the hidden flag. A flag of "TRUE" means the box was
            ' empty. Any other flag is reported as a duplicate code.
            If UCase(rodapeCodigoManualValido.Text) = "TRUE" Then
                '========================================================
                LegendaValidacao.Text = "Por favor, informe o côdigo manual válido!"
                validaCodigoManual.Visible = True
                botaoAdicionar.Enabled = False
                '========================================================
            Else
                '========================================================
                LegendaValidacao.Text = "Este côdigo Já existe!"
                validaCodigoManual.Visible = True
                botaoAdicionar.Enabled = False
                '========================================================
            End If
        End If
        ' Retorno becomes True only in the branch where every field and the stock rule pass.
        Return Retorno

    End Function
#Region "--Mostrar Esconder Campos Button"

    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_ESTOQUE()

    End Sub

#End Region

    ''' <summary>
    ''' A file can be chosen only when rodapeCodigoProduto is not empty, and "Novo" counts as not
    ''' empty. The image is shown in FotoFornecedor and its path is kept in rodapeCaminhoDaFoto.
    ''' Cancelling the dialog only shows a message.
    ''' </summary>
    Private Sub CARREGAR_FOTO()

        If rodapeCodigoProduto.Text <> "" Then

            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                FotoFornecedor.Load(OpenFileDialog1.FileName)
                rodapeCaminhoDaFoto.Text = OpenFileDialog1.FileName
                Call Valida_Foto()

            Else
                MessageBox.Show("Nenhum ficheiro válido foi seleccionado!" & vbNewLine &
                                "Tente novamente")
            End If
        Else
            MessageBox.Show("Seleccione um funcionário!")
        End If

    End Sub

    Private Sub BUSCAR_UM_IMPOSTO()

        ' The new Imposto built with the connection string is replaced at once by what the lookup
        ' on ii returns for the chosen name.
        Dim ValorRetornado As New Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ValorRetornado = ii.BUSCAR_UM_IMPOSTO_POR_NOME(comboImposto.Text)

        rodapeCodigoCategoriaImposto.Text = ValorRetornado.CodigoCategoriaImposto
        rodapeTaxaImposto.Text = ValorRetornado.TaxaDoImposto
        rodapeCodigoImpostoSige.Text = ValorRetornado.CodigoDoImpostoJalnevan1
        rodapeCodigoImpostoAGT.Text = ValorRetornado.CodigoDoImpostoAGT1

        rodapeNomeDoImposto.Text = ValorRetornado.DescricaoDoImposto

        ' The rate label is formatted through COLOCAR_NO_FORMATO_CLIENTE with a "%" sign and 4.
        legendataXaDoIva.Text = COLOCAR_NO_FORMATO_CLIENTE(ValorRetornado.TaxaDoImposto, True, "%", 4)

        ' An "ISE" tax empties the reason and writes "Vazio" into both hidden reason fields. This
        ' blocks saving in CADASTRAR_OU_EDITAR until a reason is picked in the enabled combo, and
        ' the ValeIva flag is set False.
        If ValorRetornado.CodigoDoImpostoAGT1 = "ISE" Then
            LISTAR_MOTIVO_DE_ISENCAO()
            comboMotivoIsencao.Text = ""
            rodapeCidgoMotivo.Text = "Vazio"
            rodapeNomeMotivo.Text = "Vazio"
            comboMotivoIsencao.Enabled = True
            rodapeValeIva.Text = False
        Else
            ' A tax that is not exempt takes the default reason returned by mi. The hidden fields
            ' are filled so the save gate passes, the combo is locked, and the ValeIva flag is set
            ' True.
            Dim Imposto_padrao As New MotivoDeIsencao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Imposto_padrao = mi.BUSCAR_MOTIVO_PADRAO_do_iva()
            comboMotivoIsencao.Text = Imposto_padrao.DescricaoCompleta
            rodapeCidgoMotivo.Text = Imposto_padrao.Codigo_motivo
            rodapeNomeMotivo.Text = Imposto_padrao.DescricaoCompleta
            comboMotivoIsencao.Enabled = False
            rodapeValeIva.Text = True

            ' Example: a default reason "Sem isenção" becomes "SEM ISENÇÃO" after UCase and clears
            ' only the visible combo text. The hidden code and name stay filled, so saving still
            ' passes the gate.
            If UCase(Imposto_padrao.DescricaoCompleta) = "SEM ISENÇÃO" Or UCase(Imposto_padrao.DescricaoCompleta) = "VAZIO" Or UCase(Imposto_padrao.DescricaoCompleta) = "IVA" Then comboMotivoIsencao.Text = ""

        End If


        ' CALCULAR_OS_PRECOS runs last, so it sees the tax rate and flags written above.
        Call CALCULAR_OS_PRECOS()

    End Sub

    ''' <summary>
    ''' Only closes the form. Nothing in this handler saves the data.
    ''' </summary>
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click

        Me.Close()

    End Sub

End Class
