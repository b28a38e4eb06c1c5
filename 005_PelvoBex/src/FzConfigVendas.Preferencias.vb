' Loads saved sales-document preferences into this control's combos, check boxes and text boxes,
' writes the edited values back in several grouped updates, and opens sample previews of invoices
' and pro-formas. On load, two listing calls run first and two preference loaders follow. Saving
' reads every control and converts the numeric boxes first, so a bad number stops the save before
' any write. It then issues separate writes for invoice settings, short texts, integers, Booleans,
' one string and long text, and reports success only when five of their results are True. Previews
' build a document with code "0" and either show an A4 dialog once per copy or pass a small-format
' document to ModuloFACTURINHA.
Imports System.Data.OleDb
Imports Lanrobex

Partial Public Class FzConfigVendas
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The listing calls come before the loaders, so any items they put in the combos already exist
    ''' when the saved values are assigned to the controls' Text.
    ''' </summary>
    Private Sub FzConfigVendas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR_TAMANHOS1()
        LISTAR_NOVAS_NOTAS()
        CARREGAR_PREFERENCIAS()
        ' CARREGAR_PREFERENCIAS_DE_PS runs last, so if it sets a control that
        ' CARREGAR_PREFERENCIAS also sets, its value is the one left on screen.
        CARREGAR_PREFERENCIAS_DE_PS()
    End Sub
    Private Sub CARREGAR_PREFERENCIAS()
        Dim preferencia As New PreferenciasDeFacturas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Every value assigned below is read from the object returned by ff.BUSCAR_TODAS.
        preferencia = ff.BUSCAR_TODAS
        ' An empty saved goods invoice size leaves this combo blank, and the save routine refuses
        ' to write anything while it stays blank.
        comboTamanhoFTVendaMercadoria.Text = preferencia.TAMANHO_FT_MERCADORIA
        comboTamanhoFRVendaMercadoria.Text = preferencia.TAMANHO_FR_MERCADORIA
        comboTamanhoFTVendaServico.Text = preferencia.TAMANHO_FT_SERVICO
        comboTamanhoFRVendaServico.Text = preferencia.TAMANHO_FR_SERVICO

        comboModeloFTVendaMercadoria.Text = preferencia.MODELO_DE_FT_MERCADORIA
        comboModeloFRVendaMercadoria.Text = preferencia.MODELO_DE_FR_MERCADORIA
        comboModeloFTVendaServico.Text = preferencia.MODELO_DE_FT_SERVICO
        comboModeloFRVendaServico.Text = preferencia.MODELO_DE_FR_SERVICO

        'PRO-FOMAS
        comboTamanhoPPPs.Text = preferencia.TAMANHO_PP_SERVICO
        comboModeloPPPs.Text = preferencia.MODELO_DE_PP_SERVICO

        comboTamanhoNC.Text = preferencia.TAMANHO_NC
        comboModeloNC.Text = preferencia.MODELO_DE_NC

        comboTamanhoND.Text = preferencia.TAMANHO_ND
        comboModeloND.Text = preferencia.MODELO_DE_ND

        comboTamanoRecibo.Text = preferencia.TAMANHO_RE
        comboModeloRecibo.Text = preferencia.MODELO_DE_RE
        ' The collection note has a model combo here but no size combo.
        comboNotaDeCobranca.Text = preferencia.MODELO_DE_CB

        comboTamanhoFREncomenda.Text = preferencia.TAMANHO_DE_NE_MERCADORIA
        comboModeloFREncomenda.Text = preferencia.MODELO_DE_NE_MERCADORIA

        comboTamanhoPP.Text = preferencia.TAMANHO_PP_MERCADORIA
        comboModeloPP.Text = preferencia.MODELO_DE_PP_MERCADORIA

        comboNotaDeEntregaVD.Text = preferencia.MODELO_DE_GR_MERCADORIA
        comboNotaDeEntregaPS.Text = preferencia.MODELO_DE_GR_SERVICO

        comboCartaDeGarantiaVD.Text = preferencia.MODELO_DE_NG_MERCADORIA
        comboCartaDeGarantiaPS.Text = preferencia.MODELO_DE_NG_SERVICO


        ' Each check box loaded in this method is saved back through the single
        ' ff.ACTUALIZAR_BOOLEANOS call in the save routine.
        selectorUsarLeitor.Checked = preferencia.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        ComboLadoDoPainel.Text = preferencia.LADO_DO_PAINEL_NA_TELA_DE_VENDAS
        selectorMostrarEmDolar.Checked = preferencia.MostrarValorEmDolarNasFacturas

        ' Copy counts and menu numbers are shown as text, and saving converts them back with CInt,
        ' so anything placed in these boxes must stay a whole number or the save stops with a
        ' validation message.
        TextoCopiasDaFactura.Text = preferencia.FACTURA_NumeroDeCopias
        TextoCopiasDaEncomenda.Text = preferencia.ENCOMENDA_NumeroDeCopias
        TextoCopiasDaNCND.Text = preferencia.NCND_NumeroDeCopias
        TextoCopiasDaNotaCobranca.Text = preferencia.NOTADECOBRANCA_NumeroDeCopias
        TextoCopiasDoRecibo.Text = preferencia.RECIBO_NumeroDeCopias
        TextoCopiasDaProForma.Text = preferencia.PROFORMAA_NumeroDeCopias

        textoNumProdNoMenu.Text = preferencia.PRODUTO_NumeroProdutos_no_menu
        textoNumVendasNoMenu.Text = preferencia.VENDA_Numero_de_Vendas_no_menu
        textoTempoDeAlertaDoVencimento.Text = preferencia.PRODUTO_dias_de_alerta_de_vencimento
        textoNiveisDeCategorias.Text = preferencia.PRODUTO_Nivel_de_categorias
        selectorUsarLimiteMinimo.Checked = preferencia.PRODUTO_Usar_limite_minimo
        selectorUsarLimiteMaximo.Checked = preferencia.PRODUTO_usar_limite_maximo
        selectorUsarCodigoManual.Checked = preferencia.PRODUTO_UsarCodigoManual
        selectorDescontoInicioEncomenda.Checked = preferencia.ENCO_permitir_desconto_no_inicio
        selectorDescontoFimEncomenda.Checked = preferencia.ENCO_perimitir_desconto_no_final
        selectorPrevisualizarFacturaVenda.Checked = preferencia.Venda_Previsualizar_facturas
        selectorPrevisualizarFacturinhaVenda.Checked = preferencia.Venda_Previsualizar_facturinhas
        selectorDescontoComercialNoCaixa.Checked = preferencia.Permitir_o_caixa_fazer_desconto_comercial
        comboSimplicidade.Text = preferencia.GERAL_SimplicidadeDoMenu
    End Sub
    ''' <summary>
    ''' Saves every preference on this control. It refuses to save while the goods invoice size is
    ''' blank and converts all numeric boxes before the first write. It then calls the update
    ''' methods in turn; each write runs whatever the earlier ones returned, and the closing check
    ''' only decides which message appears.
    ''' </summary>
    Private Sub ACTUALIZAR_PREFERENCIAS_DA_FACTURA_DE_VENDA()
        Dim obrigar_descricao As Boolean = False
        Dim prefixoFacturaNormal As String
        Dim prefixoFacturaProforma As String
        Dim permitir_desconto_no_inicio As Boolean
        Dim permitir_desconto_no_final As Boolean
        Dim preco_modificavel As Boolean
        Dim usar_leitor_de_codigoBarras As Boolean
        Dim controlar_limite_maximo As Boolean
        Dim controlar_limite_minimo As Boolean
        Dim area_de_servico As String
        Dim nome_da_proforma As String
        Dim facturasSeiveEmdolar As Boolean
        'moda nova
        Dim doc_re As String
        Dim doc_ng, doc_gr_vd, doc_gr_ps, doc_ng_ps, doc_cb As String
        Dim previsualizarFacturasDeVenda As Boolean
        Dim previsualizarFacturinhas As Boolean
        Dim permitirDescontoComercialNoCaixa As Boolean

        ' Only the goods invoice size is checked; any other blank combo is passed on as empty
        ' text.
        If comboTamanhoFTVendaMercadoria.Text <> "" Then

            '---------------------------------------------------------------------
            'nova actualizacao apartir de 25/04/2022
            Dim tm_doc07 As String = comboTamanhoFTVendaMercadoria.Text
            Dim tm_doc1 As String = comboTamanhoFRVendaMercadoria.Text
            Dim tm_doc10 As String = comboTamanhoFTVendaServico.Text
            Dim tm_doc17 As String = comboTamanhoFRVendaServico.Text

            Dim tm_doc04 As String = comboTamanhoFREncomenda.Text
            Dim tm_doc05 As String = comboTamanhoNC.Text
            Dim tm_doc06 As String = comboTamanhoND.Text
            Dim tm_doc12 As String = comboTamanoRecibo.Text
            '
            '--- modeos novos
            Dim doc_ft_vd As String = comboModeloFTVendaMercadoria.Text
            Dim doc_ft_ps As String = comboModeloFTVendaServico.Text
            Dim doc_fr_vd As String = comboModeloFRVendaMercadoria.Text
            Dim doc_fr_ps As String = comboModeloFRVendaServico.Text
            ' doc_re and doc_ac both take the receipt model; doc_ac is also written on its own
            ' later under the key "DocModel_Geral_RE".
            doc_re = comboModeloRecibo.Text
            Dim doc_ac As String = comboModeloRecibo.Text
            Dim doc_nc As String = comboModeloNC.Text
            Dim doc_nd As String = comboModeloND.Text
            ' doc_cb goes to ACTUALIZAR_TEXTO_CURTO, and the same combo text is passed again as
            ' that call's last argument.
            doc_cb = comboNotaDeCobranca.Text
            Dim doc_ne_vd As String = comboModeloFREncomenda.Text

            Dim ladoDoPainel As String = ComboLadoDoPainel.Text
            Dim simplicidadeDoMenu As String = comboSimplicidade.Text
            '___________________________________________-
            ' fim da nova actualizacao de 25/04/22
            '------------------------------------------------------------------
            'nova seccao para cabezalhos de vendas
            '-------------------------------
            Dim doc_pp_vd As String = comboTamanhoPP.Text
            ' Despite the doc_ prefix, this variable and the one above hold the pro-forma sizes,
            ' while the next pair holds the pro-forma models.
            Dim doc_pp_ps As String = comboTamanhoPPPs.Text

            '-------Proformas Modeloss------
            Dim doc_pp09_vd As String = comboModeloPP.Text
            Dim doc_pp11_ps As String = comboModeloPPPs.Text
            '--------------------new moda---------

            Dim preferencia_actualizada_negada As Boolean
            ' These flags collect each update's Boolean result; the message at the end treats True
            ' from all five checked flags as success, whatever their names suggest.
            Dim preferencia_de_tamanho_actualizada_nagada As Boolean
            Dim preferencia_de_inteiros_actualizada As Boolean
            Dim preferencia_de_boolenos_actualizada As Boolean
            Dim preferencia_de_string_actualizada As Boolean
            Dim preferencia_de_constante_longoTexto_Negado As Boolean

            Dim trococasaFactura As Integer
            Dim trococasaEncomenda As Integer
            Dim permitirSerCodigoManual As Boolean
            Dim trococasaNCND As Integer
            Dim trococasaRecibo As Integer
            Dim trococasaProforma As Integer
            Dim txtnumProdNoMenu As Integer
            Dim txtnumVendaNoMenu As Integer
            Dim txtTempoDeAlertaDoVencimento As Integer
            Dim txtNiveisDeCategorias As Integer
            Dim txtcopiasDaNotaCobranca As Integer
            '
            '---------------------------------------------------------------

            preco_modificavel = selectorPrecoEstatico.Checked
            ' Together with preco_modificavel, the description flag, both prefixes, the service
            ' area and the pro-forma name are the arguments of
            ' kk.ACTUALIZAR_PREFERENCIA_DA_FACTURA; the delivery-note and guarantee models read
            ' next go into the short-text update.
            obrigar_descricao = selectorObrigarDescricao.Checked
            prefixoFacturaNormal = textoPrefixoDaFacturaNormal.Text
            prefixoFacturaProforma = textoPrefixoDaFacturaProforma.Text
            area_de_servico = comboAreasDeServico.Text
            nome_da_proforma = comboNomrDaProforma.Text
            doc_gr_vd = comboNotaDeEntregaVD.Text
            doc_gr_ps = comboNotaDeEntregaPS.Text
            doc_ng = comboCartaDeGarantiaVD.Text
            doc_ng_ps = comboCartaDeGarantiaPS.Text

            Try
                ' CInt on text throws for blank or non-numeric input: "3" gives 3, "" or "dois"
                ' throws InvalidCastException, and "9999999999" throws OverflowException, so one
                ' bad box stops the whole block.
                trococasaFactura = CInt(TextoCopiasDaFactura.Text)
                trococasaEncomenda = CInt(TextoCopiasDaEncomenda.Text)
                trococasaNCND = CInt(TextoCopiasDaNCND.Text)
                trococasaRecibo = CInt(TextoCopiasDoRecibo.Text)
                trococasaProforma = CInt(TextoCopiasDaProForma.Text)
                txtcopiasDaNotaCobranca = CInt(TextoCopiasDaNotaCobranca.Text)

                txtnumProdNoMenu = CInt(textoNumProdNoMenu.Text)
                txtnumVendaNoMenu = CInt(textoNumVendasNoMenu.Text)
                txtTempoDeAlertaDoVencimento = CInt(textoTempoDeAlertaDoVencimento.Text)
                txtNiveisDeCategorias = CInt(textoNiveisDeCategorias.Text)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                MessageBox.Show("Por favor, introduza números válidos nas cópias e nos números do menu.", "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' These first two writes run only after every copy count has been converted.
            preferencia_actualizada_negada = kk.ACTUALIZAR_PREFERENCIA_DA_FACTURA(preco_modificavel, prefixoFacturaNormal, prefixoFacturaProforma, area_de_servico, nome_da_proforma, obrigar_descricao)
            ' Sizes, models, panel side and menu simplicity go in one positional call, so the
            ' order of these arguments must match the method's parameter order exactly.
            preferencia_de_tamanho_actualizada_nagada = ff.ACTUALIZAR_TEXTO_CURTO(tm_doc07, tm_doc1, tm_doc10, tm_doc17, tm_doc04, tm_doc05, tm_doc06, tm_doc12, doc_ft_vd, doc_ft_ps, doc_fr_vd, doc_fr_ps,
                                                                                  doc_re, doc_ac, doc_nc, doc_nd, doc_cb, doc_ne_vd, doc_pp_vd, doc_pp_ps, doc_pp09_vd, doc_pp11_ps, ladoDoPainel, simplicidadeDoMenu,
                                                                                  doc_gr_vd, doc_gr_ps, doc_ng, doc_ng_ps, comboNotaDeCobranca.Text)

            ' The sales-menu count is turned back into text with CStr for this call, so 15 becomes
            ' "15", while the other counts go as Integers.
            preferencia_de_inteiros_actualizada = ff.ACTUALIZAR_INTEIROS(trococasaFactura, trococasaEncomenda, trococasaNCND, trococasaRecibo, trococasaProforma, txtcopiasDaNotaCobranca,
                                                                         txtnumProdNoMenu, CStr(txtnumVendaNoMenu), txtTempoDeAlertaDoVencimento, txtNiveisDeCategorias)
            ' Check box values are Booleans and cannot fail conversion, so reading them after the
            ' integer write needs no validation.
            previsualizarFacturasDeVenda = selectorPrevisualizarFacturaVenda.Checked
            previsualizarFacturinhas = selectorPrevisualizarFacturinhaVenda.Checked
            usar_leitor_de_codigoBarras = selectorUsarLeitor.Checked
            txtTempoDeAlertaDoVencimento = CInt(textoTempoDeAlertaDoVencimento.Value)

            controlar_limite_maximo = selectorUsarLimiteMaximo.Checked
            controlar_limite_minimo = selectorUsarLimiteMinimo.Checked
            permitir_desconto_no_inicio = selectorDescontoInicioEncomenda.Checked
            permitir_desconto_no_final = selectorDescontoFimEncomenda.Checked
            permitirDescontoComercialNoCaixa = selectorDescontoComercialNoCaixa.Checked
            permitirSerCodigoManual = selectorUsarCodigoManual.Checked
            facturasSeiveEmdolar = selectorMostrarEmDolar.Checked

            ' All ten switch values go in one positional call; the minimum limit comes before the
            ' maximum here, the reverse of the order they are read in above.
            preferencia_de_boolenos_actualizada = ff.ACTUALIZAR_BOOLEANOS(controlar_limite_minimo, controlar_limite_maximo, permitir_desconto_no_inicio, permitir_desconto_no_final,
                                                                          previsualizarFacturasDeVenda, previsualizarFacturinhas, permitirDescontoComercialNoCaixa, usar_leitor_de_codigoBarras,
                                                                          permitirSerCodigoManual, facturasSeiveEmdolar)

            'Preferencias de string para a venda
            '----------------------------------------------------------
            Dim procura As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            ' The receipt model is also written under a string key through a separate
            ' ProcuradorDePreferencias built from the same connection string; its result is kept
            ' but is not one of the five results checked below.
            preferencia_de_string_actualizada = procura.ACTUALIZAR_PREFERENCIA_STRING("DocModel_Geral_RE", doc_ac)

            Dim preferencia_de_constante_longoTexto_actualizada As Object = ""
            '-------------------------------------------------------------------------------------
            preferencia_de_constante_longoTexto_Negado = ff.ACTUALIZAR_TEXTO_LONGO()
            '--------------------------------------------------------------------------------------------------------------------
            '-------------- procedimento de actulizacao das constantes-------------------------------
            If preferencia_de_tamanho_actualizada_nagada _
            And preferencia_de_inteiros_actualizada _
            And preferencia_de_boolenos_actualizada _
            And preferencia_de_constante_longoTexto_Negado _
            And preferencia_actualizada_negada Then
                '------------------------------------------
                Iniciando.Carregar_Valores(EU2.USER_NAME)
                ' Reached only when all five results are True, right after
                ' Iniciando.Carregar_Valores runs for EU2.USER_NAME.
                Dim msg As String = "As alterações foram gravadas com sucesso!"
                MessageBox.Show(msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Any single False among the five results lands here, even though the other
                ' updates were still attempted.
                MessageBox.Show("Algumas constantes não foram actualizadas", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' With a blank goods invoice size, no control is read and no update is called.
            MessageBox.Show("POR FAVOR SELECCIONE O TAMANHO DA FACTURA", "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Previews a goods invoice with code "0" in the chosen model. The copy count only gates the
    ''' preview; text that is not a number counts as zero.
    ''' </summary>
    Private Sub VER_FACTURA_DE_VENDA_DE_MERCADORIA()
        Dim numcatas As Integer
        ' Negative text such as "-2" also parses but fails the greater-than-zero test, so it gets
        ' the same message as blank text.
        Integer.TryParse(TextoCopiasDaFactura.Text, numcatas)
        If numcatas > 0 Then
            Dim duplicidade As Integer = 0
            ' Only the exact size text "A4" opens the full-page form; any other size, blank
            ' included, takes the small-format path.
            If comboTamanhoFTVendaMercadoria.Text = "A4" Then
                Dim FORM As New FrmFacturaBig2023
                FORM.rodapeActividade.Text = "VD"
                FORM.rodapeCodigoFactura.Text = "0"
                FORM.rodapeTamanho.Text = comboTamanhoFTVendaMercadoria.Text
                FORM.rodapeVia.Text = "1"
                '----- moda nova patria livre
                FORM.rodapeModelo.Text = comboModeloFTVendaMercadoria.Text
                '---------------------------------------------
                FORM.rodapeCodigoTipoDocumento.Text = "FT"

                ' The same form is shown once per copy, with the copy number stamped on its footer
                ' before each ShowDialog; for numcatas = 3 it opens three times, numbered 1, 2 and
                ' 3. Reuse works because a form closed after ShowDialog is hidden, not disposed.
                While duplicidade < numcatas
                    duplicidade = duplicidade + 1
                    FORM.RodapeNumeroDaDuplicidade.Text = duplicidade
                    FORM.ShowDialog()
                End While
                ' Disposed only after the last copy, since each ShowDialog above needs the same
                ' live instance.
                FORM.Dispose()
            Else
                ' The small-format path always asks for one copy and via 1, so numcatas only
                ' decides whether the preview opens: a count of 5 still yields a single call.
                Dim numeroDeCopias As Integer = 1
                Dim txactividade As String = "VD"
                Dim txcodF As String = "0"
                '----- moda nova patria livre
                Dim txtamanho As String = comboTamanhoFTVendaMercadoria.Text
                Dim txtModelo As String = comboModeloFTVendaMercadoria.Text

                Dim txdoctype As String = "FT"
                Dim txvia As Integer = 1
                ModuloFACTURINHA.CARREGAR_FACTURA(txactividade, txdoctype, txcodF, numeroDeCopias, txtamanho, txtModelo, txvia)
            End If
        Else
            Dim nt As String = "Por favor, seleccione um número de cópias válido!" & vbNewLine & "O número de cópias deve estar dentro do intervalo da lista."
            MessageBox.Show(nt, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the goods invoice preview, but with activity "PS", the service size and model
    ''' combos, and the footer's pro-forma flag set to "False"; the copy count still comes from the
    ''' invoice copy box.
    ''' </summary>
    Private Sub VER_FACTURA_DE_VENDA_DE_SERVICO()
        Dim numcatas As Integer
        Integer.TryParse(TextoCopiasDaFactura.Text, numcatas)
        If numcatas > 0 Then
            Dim duplicidade As Integer = 0
            If comboTamanhoFTVendaServico.Text = "A4" Then
                Dim FORM As New FrmFacturaBig2023
                FORM.rodapeActividade.Text = "PS"
                FORM.rodapeCodigoFactura.Text = "0"
                FORM.rodapeTamanho.Text = comboTamanhoFTVendaServico.Text
                FORM.rodapeVia.Text = "1"
                FORM.rodapeEhProforma.Text = "False"
                '----- moda nova patria livre
                FORM.rodapeModelo.Text = comboModeloFTVendaServico.Text
                '---------------------------------------------
                FORM.rodapeCodigoTipoDocumento.Text = "FT"

                ' As in the goods preview, copy n of numcatas is stamped on the footer before each
                ' showing of the same form.
                While duplicidade < numcatas
                    duplicidade = duplicidade + 1
                    FORM.RodapeNumeroDaDuplicidade.Text = duplicidade
                    FORM.ShowDialog()
                End While
            Else
                Dim numeroDeCopias As Integer = 1
                Dim txactividade As String = "PS"
                Dim txcodF As String = "0"
                '----- moda nova patria livre
                Dim txtamanho As String = comboTamanhoFTVendaServico.Text
                Dim txtModelo As String = comboModeloFTVendaServico.Text

                Dim txdoctype As String = "FT"
                Dim txvia As Integer = 1
                ' As in the goods preview, one copy and via 1 are passed whatever number of copies
                ' was typed.
                ModuloFACTURINHA.CARREGAR_FACTURA(txactividade, txdoctype, txcodF, numeroDeCopias, txtamanho, txtModelo, txvia)
            End If
        Else
            Dim nt As String = "Por favor, seleccione um número de cópias válido!" & vbNewLine & "O número de cópias deve estar dentro do intervalo da lista."
            MessageBox.Show(nt, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Goods pro-forma preview with document type "PP". Its copy count comes from the invoice copy
    ''' box, not the pro-forma one, and only the A4 size has a preview form.
    ''' </summary>
    Private Sub VER_FACTURA_PROFORMA_MERCADORIA()
        Dim numcatas As Integer
        Integer.TryParse(TextoCopiasDaFactura.Text, numcatas)
        If numcatas > 0 Then
            Dim duplicidade As Integer = 0
            If comboTamanhoPP.Text = "A4" Then
                Dim FORM As New FrmProformaView2023
                FORM.rodapeActividade.Text = "VD"
                FORM.rodapeCodigoFactura.Text = "0"
                FORM.rodapeTamanho.Text = comboTamanhoPP.Text
                FORM.rodapeVia.Text = "1"
                '----- moda nova patria livre
                FORM.rodapeModelo.Text = comboModeloPP.Text
                '---------------------------------------------
                FORM.rodapeCodigoTipoDocumento.Text = "PP"

                ' Copies are stamped and shown one by one on the same FrmProformaView2023
                ' instance, so for a count of 2 the dialog opens twice.
                While duplicidade < numcatas
                    duplicidade = duplicidade + 1
                    FORM.RodapeNumeroDaDuplicidade.Text = duplicidade
                    FORM.ShowDialog()
                End While
            Else
                ' Sizes other than A4 have no small pro-forma preview, so this branch only informs
                ' the user.
                MessageBox.Show("Nenhum modelo de factura Pró-forma pequena está disponível")
            End If

        Else
            Dim nt As String = "Por favor, seleccione um número de cópias válido!" & vbNewLine & "O número de cópias deve estar dentro do intervalo da lista."
            MessageBox.Show(nt, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Follows the goods pro-forma preview, using activity "PS" and the service pro-forma size and
    ''' model combos.
    ''' </summary>
    Private Sub VER_FACTURA_PROFORMA_SERVICO()
        Dim numcatas As Integer
        Integer.TryParse(TextoCopiasDaFactura.Text, numcatas)
        If numcatas > 0 Then
            Dim duplicidade As Integer = 0
            If comboTamanhoPPPs.Text = "A4" Then
                Dim FORM As New FrmProformaView2023
                FORM.rodapeActividade.Text = "PS"
                FORM.rodapeCodigoFactura.Text = "0"
                FORM.rodapeTamanho.Text = comboTamanhoPPPs.Text
                FORM.rodapeVia.Text = "1"
                '----- moda nova patria livre
                FORM.rodapeModelo.Text = comboModeloPPPs.Text
                '---------------------------------------------
                FORM.rodapeCodigoTipoDocumento.Text = "PP"

                ' Same per-copy loop as the goods pro-forma: the footer copy number runs from 1 up
                ' to numcatas.
                While duplicidade < numcatas
                    duplicidade = duplicidade + 1
                    FORM.RodapeNumeroDaDuplicidade.Text = duplicidade
                    FORM.ShowDialog()
                End While
            Else
                MessageBox.Show("Nenhum modelo de factura Pró-forma pequena está disponível")
            End If

        Else
            ' Reached when the invoice copy box is blank, non-numeric, zero or negative.
            Dim nt As String = "Por favor, seleccione um número de cópias válido!" & vbNewLine & "O número de cópias deve estar dentro do intervalo da lista."
            MessageBox.Show(nt, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
