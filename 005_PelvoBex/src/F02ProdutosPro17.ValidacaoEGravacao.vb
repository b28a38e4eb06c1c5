' Validates and saves a product record from this form, taking every value from its text boxes,
' combos and hidden "rodape" labels. Change events and the add button call VALIDAR_TODOS_CAMPOS,
' which checks required fields in a fixed order and enables or disables botaoAdicionar.
' VALIDAR_BAR_CODE writes "True" or "False" into rodapeBarcodeEmDia, and the add button reads that
' flag before it runs validation and then CADASTRAR_OU_EDITAR. BUSCAR_UM_IMPOSTO fills the tax and
' exemption-reason labels, and the save step reads those labels back. The stock methods decide
' whether a new product's initial stock, unit and expiry date are shown and whether they are
' acceptable.
Imports AxWMPLib
Imports PelvoBex.RegistoDIRECTO
Imports System.Char
Imports Lanrobex
Imports Torvalor


Partial Public Class F02ProdutosPro17
    Inherits Form

    ''' <summary>
    ''' Inserts the product when rodapeCodigoProduto reads "Novo" and updates it otherwise. In both
    ''' cases it closes the form on success and keeps it open on failure. Most values are read
    ''' straight from controls, so the numeric boxes must already hold convertible text, which
    ''' VALIDAR_TODOS_CAMPOS partly ensures beforehand.
    ''' </summary>
    Private Sub CADASTRAR_OU_EDITAR()
        ' Both exemption-reason labels must differ from "VAZIO", compared case-insensitively.
        ' BUSCAR_UM_IMPOSTO sets them to "Vazio" when the tax code is "ISE", so an exempt product
        ' cannot be saved until a reason is chosen.
        Dim Permite_cadastrar = Not (UCase(rodapeCidgoMotivo.Text) = "VAZIO") And Not (UCase(rodapeNomeMotivo.Text) = "VAZIO")
        If Permite_cadastrar = True Then
            Dim codCat, codImpostoSige, codProd, nomeProd As String
            Dim precoCust, taxa, Desconto As Double
            Dim confirmado As Boolean
            codCat = rodapeCodigoCategoria.Text
            codProd = rodapeCodigoProduto.Text
            Dim barCode As String = textoCodigoBarras.Text
            nomeProd = textoDesignacao.Text
            Dim codUnid As String = rodapeCodigoUnidade.Text
            ' This and the other Integer and Boolean assignments from .Text use implicit
            ' conversion, so text that is empty or not numeric raises a conversion exception here,
            ' before anything is saved.
            Dim qntidade As Integer = textoQuantidadeGrossista.Text
            Dim limiteMin As Integer = textoLimiteMinimo.Text
            Dim limiteMax As Integer = 0
            ' Blank text or a single space leaves the maximum limit at 0. Any other text must
            ' convert to Integer.
            If (Not textoLimiteMaximo.Text = "" And Not textoLimiteMaximo.Text = " ") Then limiteMax = textoLimiteMaximo.Text
            Dim coment As String = textoComentario.Text
            Dim precoVe As Double = Converter.DEFINIR_PRECISAO_DECIMAL(rodapePrecoSemDescontoSemIva.Text, 4)
            Dim limitePrever As Integer = textoLimitePreventivo.Text
            Dim metod As String = comboMetodo.Text
            ' CBool accepts only Boolean text such as "True" or "False". BUSCAR_UM_IMPOSTO writes
            ' those values, and the result is kept as the string "True" or "False".
            Dim estad As String = CBool(rodapeValeIva.Text)
            Dim nomeMicroCat As String = Me.rodapeNomeCriterio.Text
            Dim codigoMicro As String = rodapeCodigoCriterio.Text
            Dim activo As Boolean = True
            confirmado = False
            taxa = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeMargemDeLucro.Text, 4)
            Dim taxaImposto As Double = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaImposto.Text, 4)
            Dim codM As String = rodapeCidgoMotivo.Text
            Dim nomeM As String = rodapeNomeMotivo.Text
            codImpostoSige = rodapeCodigoImpostoSige.Text
            Dim tempoGarantia As Integer = textoTempoDeGarantia.Text
            Dim nomeImposto As String = rodapeNomeDoImposto.Text
            Dim codImpostoAgt As String = rodapeCodigoImpostoAGT.Text
            Dim codCategoriaImposto As String = rodapeCodigoCategoriaImposto.Text
            Dim codigoManual As String = textoCodigoManual.Text
            Dim est As String = estoqueActual.Text
            Dim microC As String = Me.comboMicroCategoria.Text
            Dim unidGro As String = comboUnidadeGrossista.Text
            Dim Apeido As String = roapeApeidoUnidade.Text
            ' rodapeExpira must hold Boolean text at this point. The stock methods instead
            ' tolerate "Vazio" or short text there, but this line does not.
            Dim Admitir_vencido As Boolean = rodapeExpira.Text
            Desconto = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeDesconto.Text, 4)
            Dim UnidadeDoDesconto As String = rodapeDescontoUnidade.Text
            Dim FazDesconto As Boolean = False
            ' Any discount above zero marks the product as discounted. Zero or a negative value
            ' leaves FazDesconto False, although the amount is still passed on.
            If (Desconto > 0) Then FazDesconto = True
            Dim usar_com As Boolean = rodapeUsarLeitor.Text
            Dim validadeProd As String = ""
            Dim caminhoFoto As String = ""
            Dim precoCompra As Double = Converter.DEFINIR_PRECISAO_DECIMAL(Me.rodapePrecoDeCompra.Text, 4)

            ' Only the exact text "Novo" selects the insert path. Any other text, including
            ' "NOVO", goes to the update path and is used as the product code.
            If (Me.rodapeCodigoProduto.Text = "Novo") Then
                ' Passes "Novo" as the code to exclude, so for a new product the check compares
                ' the name against every stored product.
                If Not (pp.JA_EXISTE_UM_PRODUTO_COM_ESTE_NOME_Alem_deste(Me.rodapeCodigoProduto.Text, textoDesignacao.Text)) Then
                    ' ADICIONAR1 returns the new product's code, or "Vazio" when the insert fails.
                    ' The returned code, not the label, is what the photo and stock steps use
                    ' next.
                    Dim Codigo_do_Produto As String = pp.ADICIONAR1(codCategoriaImposto, nomeProd, precoVe, codCat, codUnid, qntidade, limiteMin, limiteMax, coment, limitePrever, metod, barCode, nomeMicroCat, codigoMicro, estad, confirmado, taxa, caminhoFoto, validadeProd, precoCompra, FazDesconto, Desconto, UnidadeDoDesconto, taxaImposto, codM, nomeM, codImpostoSige, tempoGarantia, nomeImposto, codImpostoAgt, codigoManual, usar_com, Admitir_vencido, microC, unidGro, Apeido)
                    If Not Codigo_do_Produto = "Vazio" Then
                        ' The photo is stored before the initial stock step, so a product whose
                        ' stock entry fails still has its photo.
                        ACTUALIZAR_FOTO(Codigo_do_Produto)
                        Dim QNT As Integer = 0
                        ' Non-numeric stock text leaves QNT at 0, which skips the stock step and
                        ' reports a save without stock.
                        If IsNumeric(textoStockInicial.Text) Then QNT = textoStockInicial.Text
                        If QNT > 0 Then

                            ' The initial stock is recorded only when this rr check passes for
                            ' today's date. Otherwise the product stays saved and the message
                            ' explains that the stock was not entered.
                            If rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date) Then
                                Dim Consegui_inserir_stock_inicial As String = ADICIONAR_STOCK_INICIAL11(Codigo_do_Produto)
                                ' The String result is converted to Boolean here, so
                                ' ADICIONAR_STOCK_INICIAL11 must return Boolean text.
                                If Consegui_inserir_stock_inicial Then
                                    MessageBox.Show("O produto foi registado com sucesso!" & vbNewLine & "Juntamente com o seu stock inicial.", "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Me.Close()
                                Else
                                    MessageBox.Show("O produto foi registado com sucesso!" & vbNewLine & "Mas, não foi possível adicionar  o SOTCK inicial.", "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Me.Close()
                                End If
                            Else
                                MessageBox.Show("O produto foi cadastrado com sucesso!" & vbNewLine & "Mas, o SOTCK inicial não foi registado" & "Porque o  diário ainda não foi rubricado!", "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Me.Close()
                            End If
                        Else
                            Dim Mensagem_sem_stock As String = "O produto foi registado com sucesso" & vbNewLine & "(Sem stock inicial)"
                            MessageBox.Show("Dados gravados com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        End If
                    Else
                        MessageBox.Show(EU2.Adjectivo & "Lamentamos: Não foi possível concluir a operação!" & vbNewLine & "Revise os dados e tente novamente", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    MessageBox.Show("Este produto já existe no sistema!")
                End If
            Else

                ' The update passes CInt(est), the current stock label, so that label must be
                ' numeric. The discount unit is read straight from its label instead of the local
                ' copy.
                Dim editou As Boolean = pp.Actualiar(codCategoriaImposto, codCat, codProd, nomeProd, codUnid, qntidade, limiteMin, limiteMax, coment, precoVe, limitePrever, barCode, metod, nomeMicroCat, codigoMicro, estad, confirmado, taxa, caminhoFoto, validadeProd, precoCompra, FazDesconto, Desconto, Me.rodapeDescontoUnidade.Text, taxaImposto, codM, nomeM, codImpostoSige, tempoGarantia, nomeImposto, codImpostoAgt, codigoManual, CInt(est), Admitir_vencido, microC, unidGro, Apeido)
                If (editou) Then
                    MessageBox.Show("Dados gravados com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The photo is updated only after a successful update, and only after the user
                    ' dismisses the success message.
                    ACTUALIZAR_FOTO(codProd)
                    Me.Close()

                Else
                    MessageBox.Show(EU2.Adjectivo & "Lamentamos: Não foi possível concluir a operação!" & vbNewLine & "Revise os dados e tente novamente", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Else
            MessageBox.Show("Por favor, seleccione o Motivo de Isenção de imposto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Function Valida_Foto() As Boolean


        Return True
    End Function



    ''' <summary>
    ''' Sets rodapeBarcodeEmDia and the barcode legend from the current barcode text. When barcode
    ''' scanning is switched off in the settings, any barcode is accepted.
    ''' </summary>
    Private Sub VALIDAR_BAR_CODE()
        Dim barcode = textoCodigoBarras.Text
        ' Upper-cases the reader setting and converts it to Boolean, so the setting must read True
        ' or False. It decides whether barcodes are checked at all.
        Dim simPpode_repetir_Barcode As Boolean = UCase(NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS)
        Dim CODIGO As String = Me.rodapeCodigoProduto.Text
        Dim POSSO_USAR As Boolean
        Dim COR As Color
        If simPpode_repetir_Barcode Then
            If (barcode.Length > 0) Then
                ' A True result means another product already uses this barcode, so the False
                ' branch below is the one that marks the barcode as usable.
                POSSO_USAR = pp.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(CODIGO, barcode)
                If POSSO_USAR = False Then
                    legendaValidaBarCode.Text = "Código válido!"
                    legendaValidaBarCode.ForeColor = System.Drawing.Color.Green
                    legendaValidaBarCode.Visible = False
                    ' botaoAdicionar_Click reads this flag and refuses to save while it reads
                    ' "False".
                    rodapeBarcodeEmDia.Text = "True"
                Else
                    legendaValidaBarCode.Text = "O Código informado já existe!"
                    legendaValidaBarCode.ForeColor = System.Drawing.Color.Red
                    legendaValidaBarCode.Visible = True
                    rodapeBarcodeEmDia.Text = "False"
                End If
            Else
                ' With scanning on, an empty barcode is rejected and also blocks saving through
                ' the same flag.
                legendaValidaBarCode.Text = "O código informado é inválido!"
                legendaValidaBarCode.ForeColor = System.Drawing.Color.Red
                legendaValidaBarCode.Visible = True
                rodapeBarcodeEmDia.Text = "False"
            End If
        Else
            legendaValidaBarCode.Text = "Não usamos Código de barras!"
            rodapeBarcodeEmDia.Text = "True"
            legendaValidaBarCode.ForeColor = System.Drawing.Color.Black
            legendaValidaBarCode.Visible = False


        End If
    End Sub

    ''' <summary>
    ''' Returns True when no positive initial stock is typed. With stock, it returns True only if a
    ''' stock unit is chosen and the expiry date is acceptable. It also sets LegendaValidacao and
    ''' the expiry marker, so its message overwrites whatever was shown before it ran.
    ''' </summary>
    Private Function VALIDAR_STOCK_INICIAL() As Boolean
        Dim EDITANDO As Boolean = Not UCase(rodapeCodigoProduto.Text) = "NOVO"
        Dim Posso_prosseguir As Boolean = False
        Dim Stock_inicial As Double = 0
        ' Non-numeric or empty stock text counts as 0, which goes to the branch that accepts the
        ' form.
        If IsNumeric(textoStockInicial.Text) Then Stock_inicial = CDbl(textoStockInicial.Text)
        If Stock_inicial > 0 Then
            Dim simSeleccionou_unidade_do_stock As Boolean = Not (comboUnidadesDoEstoque.Text = "")

            If simSeleccionou_unidade_do_stock Then
                Dim expira As Boolean = False
                ' The product counts as expiring only if rodapeExpira is longer than two
                ' characters, is not "VAZIO" and converts to True. Short text or "Vazio" leaves
                ' expira False.
                If (Not UCase(rodapeExpira.Text) = "VAZIO" And rodapeExpira.Text.Length > 2) Then expira = rodapeExpira.Text

                Dim dataExpiracao As Date = Now.Date.Date
                ' A date text of five characters or fewer leaves the expiry at today. For an
                ' expiring product, "today > today" is False, so a missing date fails the check.
                If textoDataExpiracao.Text.Length > 5 Then dataExpiracao = CDate(textoDataExpiracao.Text)
                ' Any product that does not expire passes whatever date is given. An expiring
                ' product needs a date strictly after today, so a date of today or earlier fails.
                Dim anda As Boolean = dataExpiracao > Now.Date.Date Or expira = False
                If anda Then
                    LegendaValidacao.Text = "Todos campos estão correctamente preenchidos"
                    LegendaValidacao.ForeColor = System.Drawing.Color.Green
                    validaDataExpiracao.Visible = False
                    botaoAdicionar.Enabled = True
                    Posso_prosseguir = True
                Else
                    LegendaValidacao.Text = "A data de expiração deve ser superios à hoje"
                    validaDataExpiracao.Visible = True
                    LegendaValidacao.ForeColor = System.Drawing.Color.Red
                    Posso_prosseguir = False
                End If
            Else
                LegendaValidacao.Text = "Deve seleccionar a unidade do stock inicial"
                validaDataExpiracao.Visible = True
                LegendaValidacao.ForeColor = System.Drawing.Color.Red
                Posso_prosseguir = False
            End If

        Else
            If EDITANDO Then
                LegendaValidacao.Text = ""
            Else
                LegendaValidacao.Text = ""
            End If

            LegendaValidacao.ForeColor = System.Drawing.Color.Green
            validaDataExpiracao.Visible = False
            botaoAdicionar.Enabled = True
            Posso_prosseguir = True
        End If
        Return Posso_prosseguir

    End Function

    ''' <summary>
    ''' Runs when the initial stock changes. It shows the stock unit combo only for a new product
    ''' with positive stock, and shows the expiry date only when the product can expire. It then
    ''' re-runs full validation and returns the stock check result.
    ''' </summary>
    Private Function QUANDO_DIGITAS_O_STOC_INICIAL() As Boolean
        Dim ACEITA_CAIXAS_CHECK_VENCIDO As Boolean = True
        Dim ADMITE_VENER As Boolean = False
        ' Uses the same guard as VALIDAR_STOCK_INICIAL, so "Vazio" or short text means no expiry
        ' date is asked for.
        If (Not UCase(rodapeExpira.Text) = "VAZIO" And rodapeExpira.Text.Length > 2) Then ADMITE_VENER = rodapeExpira.Text
        Dim EXISTE_STOCK_INICIAL As Boolean = False
        If IsNumeric(textoStockInicial.Text) Then EXISTE_STOCK_INICIAL = CDbl(textoStockInicial.Text) > 0
        Dim simNovo As Boolean = UCase(rodapeCodigoProduto.Text) = "NOVO"
        Dim QNT_INICIAL As Double = 0
        If EXISTE_STOCK_INICIAL And simNovo Then 'se digitou stock inicial
            comboUnidadesDoEstoque.Visible = True
            textoDataExpiracao.Visible = ACEITA_CAIXAS_CHECK_VENCIDO And ADMITE_VENER
            legendaDataExpiracao.Visible = ACEITA_CAIXAS_CHECK_VENCIDO And ADMITE_VENER
        Else
            comboUnidadesDoEstoque.Visible = False
            textoDataExpiracao.Visible = False
            legendaDataExpiracao.Visible = False
        End If
        ' VALIDAR_TODOS_CAMPOS can itself call VALIDAR_STOCK_INICIAL, so the call on the next line
        ' writes the final validation legend.
        VALIDAR_TODOS_CAMPOS()
        QUANDO_DIGITAS_O_STOC_INICIAL = VALIDAR_STOCK_INICIAL()
    End Function

    ''' <summary>
    ''' Checks required fields as a nested chain in display order. The first field that fails sets
    ''' the red legend, shows its marker and disables botaoAdicionar, and every level it passes
    ''' re-enables the button. Returns True only when every level passes and the initial stock check
    ''' passes or the product is being edited. The add button saves only on that result.
    ''' </summary>
    Private Function VALIDAR_TODOS_CAMPOS() As Boolean
        LegendaValidacao.ForeColor = Color.Red
        Dim Editar_conta As Boolean = False
        ' The manual code passes when manual codes are disabled in the settings, or when its text
        ' is non-empty and rodapeCodigoManualValido reads "TRUE" in any letter case.
        If NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_UsarCodigoManual = False Or (Validar.Qualquer_campo_de_texto_nao_vazio(textoCodigoManual.Text) And UCase(rodapeCodigoManualValido.Text) = "TRUE") Then
            validaCodigoManual.Visible = False
            botaoAdicionar.Enabled = True
            ' The barcode is required only when the scanner setting is on. Whether it is unique is
            ' checked separately through rodapeBarcodeEmDia.
            If NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS = False Or textoCodigoBarras.Text <> "" Then
                validaCodigoDeBarras1.Visible = False
                botaoAdicionar.Enabled = True

                ' The name must have at least two characters. A single character fails the length
                ' test even though it is not empty.
                If Not textoDesignacao.Text = "" And textoDesignacao.Text.Length > 1 Then

                    validaNome.Visible = False
                    botaoAdicionar.Enabled = True
                    If Not Me.comboMicroCategoria.Text = "" Then

                        validaCategoria.Visible = False
                        botaoAdicionar.Enabled = True

                        ' Compared case-sensitively, so only the exact text "Vazio" counts as no
                        ' unit selected.
                        If Not Me.rodapeCodigoUnidade.Text = "" And Not Me.rodapeCodigoUnidade.Text = "Vazio" Then


                            validaUnidade.Visible = False
                            botaoAdicionar.Enabled = True

                            If textoQuantidadeGrossista.Text <> "" Then

                                validaQuantidade.Visible = False
                                botaoAdicionar.Enabled = True

                                If comboMetodo.Text <> "" Then
                                    Me.validaMetodoDeCusteio.Visible = False
                                    botaoAdicionar.Enabled = True

                                    If (Me.comboImposto.Text <> "") Then

                                        Me.validaTipoDeImposto.Visible = False
                                        botaoAdicionar.Enabled = True

                                        ' An exemption reason is required only when the tax's AGT
                                        ' code is "ISE". For other taxes an empty reason combo
                                        ' passes.
                                        If Me.comboMotivoIsencao.Text <> "" Or Not UCase(Me.rodapeCodigoImpostoAGT.Text) = "ISE" Then
                                            Me.validaMotivoDeIsencao.Visible = False
                                            botaoAdicionar.Enabled = True

                                            If Validar.PRECO_DE_PRODUTO(Me.textoPrecoDeCompra1.Text) Then

                                                Me.validaPrecoDeCompra.Visible = False
                                                botaoAdicionar.Enabled = True

                                                ' The margin must be non-empty and also accepted by
                                                ' Validar.TAXA. The purchase price above is checked
                                                ' only through Validar.PRECO_DE_PRODUTO.
                                                If textoTaxa.Text <> "" And Validar.TAXA(textoTaxa.Text) Then


                                                    Me.validaMargemDeLucro.Visible = False
                                                    botaoAdicionar.Enabled = True


                                                    If textoLimiteMinimo.Text <> "" Then


                                                        Me.validaStockMinimo.Visible = False
                                                        botaoAdicionar.Enabled = True

                                                        ' The maximum limit may be blank when the
                                                        ' usar_limite_maximo setting is off.
                                                        ' CADASTRAR_OU_EDITAR then stores it as 0.
                                                        If textoLimiteMaximo.Text <> "" Or Not NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo Then

                                                            Me.validaStockMaximo.Visible = False
                                                            botaoAdicionar.Enabled = True
                                                            If textoLimitePreventivo.Text <> "" Then
                                                                Me.validaLimiteDeAlerta.Visible = False
                                                                botaoAdicionar.Enabled = True
                                                                ' A missing ONU number leaves Editar_conta False.
                                                                ' The click handler therefore does not save, and
                                                                ' this branch disables the button.
                                                                If Me.textonumeroONU.Text <> "" Then
                                                                    Me.validaNumeroONU.Visible = False
                                                                    botaoAdicionar.Enabled = True
                                                                    If textoTempoDeGarantia.Text <> "" Then
                                                                        Me.validaGarantia.Visible = False
                                                                        botaoAdicionar.Enabled = True
                                                                        If textoDesconto.Text <> "" Then
                                                                            validaDesconto.Visible = False
                                                                            botaoAdicionar.Enabled = True

                                                                            ' In edit mode a failed stock check is ignored,
                                                                            ' because the stock fields are shown only for new
                                                                            ' products.
                                                                            Dim Perimitir_fazer_entrada_de_stock_inicial As Boolean = VALIDAR_STOCK_INICIAL()
                                                                            Dim EDITANDO As Boolean = Not UCase(rodapeCodigoProduto.Text) = "NOVO"
                                                                            If Perimitir_fazer_entrada_de_stock_inicial Or EDITANDO Then
                                                                                LegendaValidacao.Text = "Todos campos estão correctamente preenchidos!kkkkkkk"
                                                                                LegendaValidacao.ForeColor = System.Drawing.Color.Green
                                                                                validaDataExpiracao.Visible = False
                                                                                botaoAdicionar.Enabled = True
                                                                                ' Runs the stock check again after the success text.
                                                                                ' When stock is typed it replaces that text with its
                                                                                ' own message, and when no stock is typed it clears
                                                                                ' the legend.
                                                                                VALIDAR_STOCK_INICIAL()

                                                                                Editar_conta = True

                                                                            Else
                                                                                LegendaValidacao.Text = "Os dados do stock inicial estão incorrectos!"
                                                                                validaDataExpiracao.Visible = True
                                                                                botaoAdicionar.Enabled = False
                                                                                ' Runs the stock check again so that its specific
                                                                                ' reason replaces the generic failure text set just
                                                                                ' above.
                                                                                VALIDAR_STOCK_INICIAL()
                                                                            End If
                                                                        Else
                                                                            LegendaValidacao.Text = "O desconto não foi definido!"
                                                                            validaDesconto.Visible = True
                                                                            botaoAdicionar.Enabled = False
                                                                        End If
                                                                    Else
                                                                        LegendaValidacao.Text = "Por favor, informe  a garantia!"
                                                                        validaGarantia.Visible = True
                                                                        botaoAdicionar.Enabled = False
                                                                    End If
                                                                Else

                                                                    LegendaValidacao.Text = "Por favor, informe  número ONU!"
                                                                    validaNumeroONU.Visible = True
                                                                    botaoAdicionar.Enabled = False
                                                                End If
                                                            Else

                                                                LegendaValidacao.Text = "Por favor, informe o limite de alerta!"
                                                                validaLimiteDeAlerta.Visible = True

                                                                botaoAdicionar.Enabled = False
                                                            End If
                                                        Else
                                                            LegendaValidacao.Text = "Por favor, informe o limite máximo!"
                                                            validaStockMaximo.Visible = True
                                                            botaoAdicionar.Enabled = False

                                                        End If
                                                    Else
                                                        LegendaValidacao.Text = "Por favor, informe o limite mínimo!"
                                                        validaStockMinimo.Visible = True
                                                        botaoAdicionar.Enabled = False
                                                    End If
                                                Else
                                                    LegendaValidacao.Text = "Por favor, informe a margem de lucro!"
                                                    validaMargemDeLucro.Visible = True
                                                    botaoAdicionar.Enabled = False
                                                End If
                                            Else
                                                LegendaValidacao.Text = "Por favor, informe o preço de compra!"
                                                validaPrecoDeCompra.Visible = True
                                                botaoAdicionar.Enabled = False
                                            End If
                                        Else
                                            LegendaValidacao.Text = "Por favor, informe o motivo de isenção!"
                                            validaMotivoDeIsencao.Visible = True
                                            botaoAdicionar.Enabled = False
                                        End If

                                    Else
                                        LegendaValidacao.Text = "Por favor, informe o tipo de imposto!"
                                        validaTipoDeImposto.Visible = True
                                        botaoAdicionar.Enabled = False
                                    End If

                                Else

                                    LegendaValidacao.Text = "Por favor, informe o método de custeio!"
                                    validaMetodoDeCusteio.Visible = True
                                    botaoAdicionar.Enabled = False
                                End If
                            Else
                                LegendaValidacao.Text = "Por favor, informe a quantidade contida na unidade!"
                                validaQuantidade.Visible = True
                                botaoAdicionar.Enabled = False
                            End If
                        Else
                            LegendaValidacao.Text = "Por favor, informe a unidade!"
                            validaUnidade.Visible = True
                            botaoAdicionar.Enabled = False
                        End If
                    Else
                        LegendaValidacao.Text = "Por favor, informe a categoria!"
                        validaCategoria.Visible = True
                        botaoAdicionar.Enabled = False
                    End If

                Else
                    LegendaValidacao.Text = "Por favor, informe o nome do produto!"
                    validaNome.Visible = True
                    botaoAdicionar.Enabled = False
                End If
            Else
                LegendaValidacao.Text = "Por favor, informe o côdigo de barras!"
                validaCodigoDeBarras1.Visible = True
                botaoAdicionar.Enabled = False
            End If
        Else
            ' This branch is reached when the manual code setting is on. A "TRUE" flag means the
            ' text itself was empty. Any other flag means the code was judged a duplicate.
            If UCase(rodapeCodigoManualValido.Text) = "TRUE" Then
                LegendaValidacao.Text = "Por favor, informe o côdigo manual válido!"
                validaCodigoManual.Visible = True
                botaoAdicionar.Enabled = False
            Else
                LegendaValidacao.Text = "Este côdigo Já existe!"
                validaCodigoManual.Visible = True
                botaoAdicionar.Enabled = False
            End If

        End If
        Return Editar_conta
    End Function

    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_ESTOQUE()

    End Sub

    ''' <summary>
    ''' Loads a picture chosen in the file dialog into FotoFornecedor and stores its path in
    ''' rodapeCaminhoDaFoto. It needs a non-empty product code first.
    ''' </summary>
    Private Sub CARREGAR_FOTO()
        If Not Me.rodapeCodigoProduto.Text = "" Then
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FotoFornecedor.Load(OpenFileDialog1.FileName)
                rodapeCaminhoDaFoto.Text = OpenFileDialog1.FileName
                Valida_Foto()
            Else
                MessageBox.Show("Nenhum ficheiro válido foi seleccionado!" & vbNewLine & "Tente novamente")
            End If
        Else
            MessageBox.Show("Seleccione um funcionário!")
        End If
    End Sub

    ''' <summary>
    ''' Looks up the tax named in comboImposto and copies its category, rate, codes and description
    ''' into the footer labels that CADASTRAR_OU_EDITAR reads. It then sets the exemption reason and
    ''' recalculates the prices.
    ''' </summary>
    Private Sub BUSCAR_UM_IMPOSTO()
        Dim c As New Lanrobex.Imposto(dalbenia.String_de_Conexao)
        ' The returned object replaces the one built on the line above, so the properties below
        ' come from the lookup.
        c = ii.BUSCAR_UM_IMPOSTO_POR_NOME(comboImposto.Text)
        rodapeCodigoCategoriaImposto.Text = c.CodigoCategoriaImposto
        rodapeTaxaImposto.Text = c.TaxaDoImposto
        rodapeCodigoImpostoSige.Text = c.CodigoDoImpostoJalnevan1
        rodapeCodigoImpostoAGT.Text = c.CodigoDoImpostoAGT1
        rodapeNomeDoImposto.Text = c.DescricaoDoImposto
        Me.legendataXaDoIva.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(c.TaxaDoImposto, True, "%", 4)
        ' An exempt tax clears the reason to "Vazio" and enables the combo. CADASTRAR_OU_EDITAR
        ' refuses to save until a real reason replaces "Vazio".
        If c.CodigoDoImpostoAGT1 = "ISE" Then
            LISTAR_MOTIVO_DE_ISENCAO()
            Me.comboMotivoIsencao.Text = ""
            rodapeCidgoMotivo.Text = "Vazio"
            rodapeNomeMotivo.Text = "Vazio"
            comboMotivoIsencao.Enabled = True
            ' Stored as Boolean text, which CADASTRAR_OU_EDITAR converts back with CBool.
            rodapeValeIva.Text = False
        Else

            Dim M As New Lanrobex.MotivoDeIsencao(dalbenia.String_de_Conexao)
            ' A non-exempt tax takes the default reason from mi and locks the combo, so the user
            ' cannot change it.
            M = mi.BUSCAR_MOTIVO_PADRAO_do_iva()
            comboMotivoIsencao.Text = M.DescricaoCompleta
            rodapeCidgoMotivo.Text = M.Codigo_motivo
            rodapeNomeMotivo.Text = M.DescricaoCompleta
            comboMotivoIsencao.Enabled = False
            rodapeValeIva.Text = True

            ' For these three descriptions only the combo's displayed text is cleared. The footer
            ' labels keep the default reason's code and description, which are what gets saved.
            If UCase(M.DescricaoCompleta) = "SEM ISENÇÃO" Or UCase(M.DescricaoCompleta) = "VAZIO" Or UCase(M.DescricaoCompleta) = "IVA" Then comboMotivoIsencao.Text = ""
        End If

        ' Runs after the rate label is set, so the price calculation sees the new tax rate.
        Me.CALCULAR_OS_PRECOS()

    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        Me.Close()
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click

        ' Converts the flag written by VALIDAR_BAR_CODE to Boolean. "False" means the barcode is
        ' already taken or is empty while scanning is on.
        If rodapeBarcodeEmDia.Text Then
            ' Validation runs again at click time, so a button that is enabled but stale still
            ' cannot save an incomplete form.
            Dim conta_pode_ser_editada As Boolean = Me.VALIDAR_TODOS_CAMPOS()
            If conta_pode_ser_editada Then Me.CADASTRAR_OU_EDITAR()
        Else
            ' Looks up by the barcode text and names the product that owns it. With an empty
            ' barcode there is no owner to find.
            Dim noMe As String = ppdd.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO(textoCodigoBarras.Text)
            Dim mensagem1 As String = "O Côdigo de Barras que está informando já existe" & vbNewLine & vbNewLine
            Dim mensagem2 As String = "E pertence ao produto  " & UCase(noMe)
            Dim mensaBem As String = mensagem1 & mensagem2
            MessageBox.Show(mensaBem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Each change to the barcode text refreshes its uniqueness flag and re-runs full validation,
    ''' so the button state and legend follow every keystroke.
    ''' </summary>
    Private Sub textoCodigoBarras_TextChanged(sender As Object, e As EventArgs) Handles textoCodigoBarras.TextChanged
        Me.VALIDAR_BAR_CODE()
        Me.VALIDAR_TODOS_CAMPOS()
    End Sub


End Class
