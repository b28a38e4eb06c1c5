' Runs the payment side of a service sale screen. It removes or reprices sale lines, reloads the
' sale totals and the items grid from a summary object, and splits the amount handed over into
' cash, bank and credit portions with change. Most steps start from form events: a payment-form
' change goes through SELECCIONAR_FORMA into CARREGAR_TODOS_DETALHES_DA_VENDA, and edits to the
' cash box or the payments grid go through ENTREGAR_VALOR. The methods pass codes, exchange rates
' and totals to each other as text in hidden "rodape" boxes. ENTREGAR_VALOR reads the total that
' the reload writes, so callers run the reload first.
Imports System.Data.SqlClient
Imports Lanrobex
Imports PelvoBex.IMPORTAR
Imports System.Math
Imports Torvalor

Partial Public Class FrmTelaDeVendaPS23
    Inherits System.Windows.Forms.Form

#Region "Verbos activos que descrevem a manipulação desta tela"

    ''' <summary>
    ''' Deletes the selected line from the stored sale, then rebuilds the grid and totals from
    ''' storage, but only when the delete reports success. The proforma flag passed to the item
    ''' object decides which set of records the delete works on.
    ''' </summary>
    Private Sub ECLUIR_ITEM_DA_LISTA()
        ' A row must be selected. Cells(5) holds the item code.
        If tabelaProdutos.SelectedRows.Count = 0 Then
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Codigo_Item As String = tabelaProdutos.SelectedRows(0).Cells(5).Value
        Dim Codigo_Venda As String = rodapeCodigoFactura.Text
        Dim stt As String = rodapeEhProforma.Text
        ' CBool accepts "True"/"False" or numeric text here; any other text in the hidden box
        ' throws InvalidCastException.
        Dim EhProforma As Boolean = CBool(stt)
        Dim ITEM = New ServicosRealizadosDeUmaPSREAL23(
                           dalbenia.String_de_Conexao,
                           EhProforma
                           )
        Dim Resultado As Boolean = ITEM.EXCLUIR_ITEM(Codigo_Venda, Codigo_Item)
        If Resultado = True Then
            MessageBox.Show("O SERVÍÇO FOI REMOVIDO DA LISTA", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The reload renumbers the remaining rows from 1, because it clears the grid and adds
            ' the rows again.
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        Else
            MessageBox.Show("Falha: Não foi possível concluír a acçaõ!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Opens the price editor for exactly one selected row. The cell indexes match the column order
    ''' built by the reload: 3 quantity, 5 item code, 7 product code. ShowDialog blocks, so the
    ''' reload and ENTREGAR_VALOR below see whatever the dialog saved.
    ''' </summary>
    Private Sub EDITAR_SOMENTE_O_PRECO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim Quantidade As String = tabelaProdutos.SelectedRows(0).Cells(3).Value
            Dim Codigo_Item As String = tabelaProdutos.SelectedRows(0).Cells(5).Value
            Dim Codigo_Servico As String = tabelaProdutos.SelectedRows(0).Cells(7).Value
            Dim Codigo_Venda As String = rodapeCodigoFactura.Text
            Dim stt As String = rodapeEhProforma.Text
            Dim EhProforma As Boolean = CBool(stt)
            Dim edit = New F02ServicosEdicaoNaVenda
            ' Boolean.ToString gives "True"/"False", which the dialog can read back with CBool, as
            ' this form does.
            edit.rodapeEhProforma.Text = EhProforma.ToString
            edit.rodapeCodigoServico.Text = Codigo_Servico
            edit.rodapeCodigoVenda.Text = Codigo_Venda
            edit.rodapeCodigoItem.Text = Codigo_Item
            edit.rodapeQuantidade.Text = Quantidade
            edit.ShowDialog()
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            ' Runs after the reload because it reads rodapeTotalGeralaPagar, which the reload has
            ' just refreshed.
            ENTREGAR_VALOR()
        Else
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Fills the payment-form list, selects the default and applies it through SELECCIONAR_FORMA,
    ''' which also reloads the totals. It then decides which payment and currency controls are
    ''' shown. Despite its name, an Esconder value of True makes a control visible.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()
        LISTAR_FORMA_DE_PAGAMENTO()
        ' Setting Text can also raise SelectedIndexChanged when it matches a list item; the
        ' explicit call below applies the form either way.
        ComboFormaDePagamento.Text = NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        TabelaPagamentos2.Dock = DockStyle.Fill
        SELECCIONAR_FORMA()
        Dim Esconder As Boolean
        Dim Esconder_forma As Boolean = Not dd.UNIFORMA_DE_PAGAMENTO
        Dim Esconder_moeda As Boolean = Not ggg.EH_SISTEMA_UNIMOEDA
        ' The payment combo shows only when UNIFORMA_DE_PAGAMENTO is off and the document code is
        ' none of FT, PP or OR. For example, with the setting off, "fr" shows it and "ft" hides
        ' it; the comparison ignores case because of UCase.
        Esconder = Esconder_forma And UCase(rodapeCodigoTipoDocumento.Text) <> "FT" And UCase(rodapeCodigoTipoDocumento.Text) <> "PP" And UCase(rodapeCodigoTipoDocumento.Text) <> "OR"
        ComboFormaDePagamento.Visible = Esconder
        Label16.Visible = Esconder
        comboMoeda.Visible = Esconder_moeda
        Label3.Visible = Esconder_moeda
        ' The left panel hides only when both the payment and the currency controls are hidden.
        PanelEsquerdaPagamentoeMoedas.Visible = Esconder_forma Or Esconder_moeda
    End Sub

    ''' <summary>
    ''' Loads the currency chosen in comboMoeda and replaces the empty Moeda built on the line
    ''' before. It then builds the currency XML from the code, the USD total rounded to 4 decimals
    ''' and the rate, and stores all three in the footer. The USD total comes from the last reload,
    ''' because the comboMoeda handler reloads only after this method.
    ''' </summary>
    Private Sub DEFINIR_MOEDA()
        Dim Moeda_Actual As New Moeda(dalbenia.String_de_Conexao)
        Moeda_Actual = ggg.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)
        Dim MoedaXML As Object
        Dim Valor_Dolar = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(rodapeTotalGeralaPagarUSD.Text, 4)
        MoedaXML = MoedaAGT.CRIAR_MOEDA_XML(Moeda_Actual.CodigoMoeda, Valor_Dolar, Moeda_Actual.TaxaDeCambio)
        rodapeCodigoMoeda.Text = Moeda_Actual.CodigoMoeda
        rodapeTaxaCambio.Text = Moeda_Actual.TaxaDeCambio
        rodapeMoedaXML.Text = MoedaXML
    End Sub

    ''' <summary>
    ''' Creates the summary object from the proforma flag, the sale code, the rate and the
    ''' accounting type. It copies the totals into the hidden footer as text and into the visible
    ''' labels in the sale currency, then refills the items grid. Totals use the parameter, while
    ''' the grid uses rodapeCodigoFactura.Text; every caller in this file passes that same text.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(Codigo_Venda50 As String)
        Dim ParaProforma As New Boolean
        ParaProforma = rodapeEhProforma.Text
        Dim Tipo_do_documento As String = rodapeCodigoTipoDocumento.Text
        Dim Codigo_Venda As String = rodapeCodigoFactura.Text
        Dim Item_numero As Integer
        Dim Desconto_financeiro As Double, Desconto_total As Double
        Dim Taxa_de_cambio As Double = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaCambio.Text, 4)
        Dim Codigo_da_moeda As String = rodapeCodigoMoeda.Text
        Dim EhProforma As Boolean = CBool(rodapeEhProforma.Text)
        ' This unrounded rate goes to the summary and to the cash prefill at the end. The implicit
        ' text-to-Double conversion throws if the footer text is not numeric.
        Dim Taxa_De_Cambioo As Double = rodapeTaxaCambio.Text
        Dim Contabilidade_Em As String = UCase(rodapeTipoContabilidade.Text)
        '05/03/2018
        Dim TOTAIS = New Lanrobex.VendaServRealizadoRESUMO2REAL_Copia23(
                        dalbenia.String_de_Conexao,
                        ParaProforma,
                        Codigo_Venda50,
                        Taxa_De_Cambioo,
                        Contabilidade_Em
                        )
        Desconto_financeiro = TOTAIS.DescontoFinanceiro
        Desconto_total = TOTAIS.DescontoComercial + Desconto_financeiro
        rodapeTotalGeralCMV.Text = TOTAIS.Total_CMV
        rodapeTotalGeralDescontoComercial.Text = TOTAIS.DescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = Desconto_financeiro
        rodapeTotalGeralSemDesconto.Text = TOTAIS.Total_Sem_Imposto_Sem_desconto
        rodapeTotalGeralComImposto.Text = TOTAIS.Total_Com_Imposto_Com_desconto
        ' Resets the agreements XML and the advance, and stamps the current time. The confirm
        ' button later compares that stamp with Now.
        rodapeAcordosXML.Text = "Vazio"
        rodapeDataUltmoDocumento.Text = Now()
        rodapeTotalGeralDebitoOuCredito.Text = TOTAIS.ValorDebitoOuCredito11

        rodapeTotalGeralComDescontoFinanceiro.Text = TOTAIS.DescontoFinanceiro
        rodapeValorAdiantado.Text = "0"

        rodapeTotalGeralaPagar.Text = TOTAIS.Total_a_Pagar_KZ
        rodapeTotalGeralaPagarUSD.Text = TOTAIS.Total_a_Pagar_USD
        rodapeTotalGeralIva.Text = TOTAIS.Total_Imposto
        Dim Valor_Total As String
        Dim Valor_dolar_total As String
        Valor_dolar_total = TOTAIS.Total_a_Pagar_USD
        Valor_Total = TOTAIS.Total_a_Pagar_KZ
        Dim Imposto_Retido As Double = TOTAIS.RetencaoNaFonte
        rodapeTotalGeralTributavel.Text = TOTAIS.Total_Tributavel
        ' The headline total shows the kwanza amount only for "AOA" in any case. Any other code,
        ' such as "USD", shows Total_a_Pagar_USD.
        If UCase(Codigo_da_moeda) = "AOA" Then
            legendaTotalMaoDeObra.Text = COLOCAR_NO_FORMATO_CLIENTE(Valor_Total, True, Codigo_da_moeda, 4)
        Else
            legendaTotalMaoDeObra.Text = COLOCAR_NO_FORMATO_CLIENTE(Valor_dolar_total, True, Codigo_da_moeda, 4)
        End If
        legendaRetencaoNaFonte.Text = COLOCAR_NO_FORMATO_CLIENTE(Imposto_Retido, True, Codigo_da_moeda, 4)
        rodapeTotalRetencaoNaFonte.Text = Imposto_Retido

        legendaSubTotal.Text = COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.Total_Sem_Imposto_Sem_desconto, True, Codigo_da_moeda, 4)
        legendaIVA.Text = COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.Total_Imposto, True, Codigo_da_moeda, 4)
        legendaDescontoComercial.Text = COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.DescontoComercial, True, Codigo_da_moeda, 4)
        legendaDescontoFinanceiro.Text = COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.DescontoFinanceiro, True, Codigo_da_moeda, 4)
        legendaRetencaoNaFonte.Text = COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.RetencaoNaFonte, True, Codigo_da_moeda, 4)
        '05/03/2018 ---------------------------------------------

        Dim Listaz As New List(Of ServicosRealizadosDeUmaPSREAL23)
        Dim Lista_Produtos = New ServicosRealizadosDeUmaPSREAL23(
                        dalbenia.String_de_Conexao,
                        EhProforma
                        )


        Listaz = Lista_Produtos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda)
        Item_numero = 0
        tabelaProdutos.Rows.Clear()
        ' Column order must match the Cells indexes used by the delete and edit methods. Column 3
        ' receives the quantity even though the variable is called PUNIT. Unit price and line
        ' total are always formatted as "Kz", whatever the sale currency.
        For Each im As ServicosRealizadosDeUmaPSREAL23 In Listaz
            Item_numero = Item_numero + 1
            Dim ZZ As String = COLOCAR_NO_FORMATO_CLIENTE(im.PU_Comm_Imposto, False, "Kz", 4)
            Dim PUNIT As Double = im.Quantidade
            Dim T_IVA As String = COLOCAR_NO_FORMATO_CLIENTE(im.PT_com_IMposto, False, "Kz", 4)
            Dim PIVA As String = "---"
            tabelaProdutos.Rows.Add(Item_numero, im.NomeDoProduto, ZZ, PUNIT, T_IVA, im.CodigoItem, PIVA, im.CodigoProduto)
        Next
        ' No row stays preselected, so deleting or editing needs an explicit choice by the user.
        tabelaProdutos.ClearSelection()
        ' For FR with change management off, the cash box is prefilled with the local total
        ' divided by the rate. For example, 10000 / 500 gives "20". Assigning Text raises
        ' TextChanged, which runs ENTREGAR_VALOR: that multiplies 20 × 500 back to 10000, so the
        ' sale is covered exactly. "R" keeps the full Double so the product comes out close to the
        ' original.
        If NÓS_GOSTAMOS.DE_EXPOSICAO.Gerir_troco_na_tela_de_venda = False And Tipo_do_documento = "FR" Then
            textoValorCaixa.Text = (CDbl(Valor_Total) / Taxa_De_Cambioo).ToString("R")
        Else
            ' Clearing the box also runs ENTREGAR_VALOR through TextChanged whenever the text
            ' actually changes.
            textoValorCaixa.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Works out the cash, bank, credit and change amounts in local currency, writes them to the
    ''' footer and enables confirmation only when the sale is covered or the document type allows
    ''' credit.
    ''' </summary>
    Private Sub ENTREGAR_VALOR()
        Dim Total_a_Pagar As Double = 0
        ' A non-numeric total counts as 0, so any amount handed over then covers it.
        If IsNumeric(rodapeTotalGeralaPagar.Text) Then
            Total_a_Pagar = rodapeTotalGeralaPagar.Text
        End If
        Dim ValorEntregue As Double = 0
        Dim Valor_Coberto As Double = 0
        Dim Valor_caixa As Double = 0
        Dim Valor_Banco As Double = 0
        Dim Vvalor_prazo As Double = 0
        Dim ackflag As Boolean = False
        Dim Txt As String = 0
        If UCase(ComboFormaDePagamento.Text) = "MÚLTIPLAS FORMAS" Then
            ackflag = True
        End If
        rodapeMultipagamento.Text = ackflag
        If ackflag = True Then
            Dim resumo As New FormaDePgmtDaFacturaresumo
            ' In multiple-form mode the amounts come from the payments grid. ValorEntregue keeps
            ' the full grid total, which the change step uses.
            resumo = Lanrobex.ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
            ValorEntregue = resumo.Valor_Total
            Valor_caixa = resumo.Valor_Caixa
            Valor_Banco = resumo.Valor_Banco
            Vvalor_prazo = resumo.Valor_a_prazo
            Txt = resumo.Texto
            rodapeFormasDePagamento.Text = resumo.Texto
            ' Clamps the split to the total. Total 1000 with cash 600 and bank 700: the sum covers
            ' it, so cash stays 600, bank becomes 400 and credit 0. With cash 1200: cash becomes
            ' 1000 and bank 0. With cash 300 and bank 200: credit becomes 500.
            If Valor_caixa + Valor_Banco >= Total_a_Pagar Then
                Vvalor_prazo = 0
                If Valor_caixa >= Total_a_Pagar Then
                    Valor_Banco = 0
                    Valor_caixa = Total_a_Pagar
                Else
                    Valor_caixa = resumo.Valor_Caixa
                    Valor_Banco = Total_a_Pagar - Valor_caixa
                End If
            Else
                Valor_caixa = resumo.Valor_Caixa
                Valor_Banco = resumo.Valor_Banco
                Vvalor_prazo = Total_a_Pagar - (Valor_caixa + Valor_Banco)
            End If
        Else
            ' In single-form mode the typed amount is in the sale currency and is multiplied by
            ' the rate. For example, 20 × 500 gives 10000 local. The covered amount is capped at
            ' the total, and the account text "CAIXA" or "BANCO" picks the slot that receives it.
            Dim Codigo_da_Conta As String = rodapeContaFormaPagamento.Text
            If IsNumeric(textoValorCaixa.Text) Then
                ' VB converts both texts to Double here; a non-numeric rate throws
                ' InvalidCastException.
                ValorEntregue = textoValorCaixa.Text * rodapeTaxaCambio.Text
            End If

            If ValorEntregue >= Total_a_Pagar Then
                Valor_Coberto = Total_a_Pagar
            Else
                Valor_Coberto = ValorEntregue
            End If
            If UCase(Codigo_da_Conta) = "CAIXA" Then
                Valor_caixa = Valor_Coberto
                Valor_Banco = 0
                Vvalor_prazo = 0
            Else
                If UCase(Codigo_da_Conta) = "BANCO" Then
                    Valor_caixa = 0
                    Valor_Banco = Valor_Coberto
                    Vvalor_prazo = 0
                Else
                    Valor_caixa = 0
                    Valor_Banco = 0
                    Vvalor_prazo = Total_a_Pagar
                End If
            End If
            ' This replaces the credit value set in the branches above. For total 10000 and 8000
            ' covered, credit ends at 2000 whatever the account.
            Dim xVvalor_prazo As Double = Total_a_Pagar - Valor_Coberto
            Vvalor_prazo = xVvalor_prazo
            Dim Descricao_pgmto_unimoeda As String = ComboFormaDePagamento.Text
            Dim Codigo_pmt_unimoeda As String = rodapeCodigoForma.Text
            Dim pgmto = New FormaDePgmtDaFacturaresumo
            ' The payment text records the covered amount, not the amount handed over.
            pgmto = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, Codigo_pmt_unimoeda, Codigo_da_Conta, Valor_Coberto)
            rodapeFormasDePagamento.Text = pgmto.Texto
        End If
        'PASSO 02 : CÁLCULOS DE TROCO 
        Dim XTaxa_cambio As Double = 1
        ' Change is handed minus total in local currency, then divided by the rate. Handed 12000,
        ' total 10000 and rate 500 give 2000 local and 4 in the sale currency. A negative result
        ' shows "0" and "0.00 " followed by the currency code. A non-numeric rate falls back to 1.
        Dim XValor_troco As Double = 0
        Dim Troco_kzs As String = 0
        Dim Troco_USD As String = 1
        Dim Total_entregue As Double = ValorEntregue
        Dim Trocooos As Double = Total_entregue - Total_a_Pagar
        If IsNumeric(rodapeTaxaCambio.Text) Then
            XTaxa_cambio = rodapeTaxaCambio.Text
        End If
        Troco_kzs = COLOCAR_NO_FORMATO_CLIENTE(Trocooos, True, rodapeCodigoMoeda.Text, 4)
        If Trocooos >= 0 Then
            XValor_troco = Trocooos / XTaxa_cambio
            Troco_USD = COLOCAR_NO_FORMATO_CLIENTE(XValor_troco, True, rodapeCodigoMoeda.Text, 4)
        Else
            Troco_kzs = "0"
            Troco_USD = "0.00 " + rodapeCodigoMoeda.Text
        End If

        rodapeValorEntregue.Text = ValorEntregue
        rodapeValorCaixa.Text = Valor_caixa
        rodapeValorBanco.Text = Valor_Banco
        rodapeValorPrazo.Text = Vvalor_prazo
        rodapeValorTroco.Text = Troco_kzs
        textoTroco.Text = Troco_USD
        Dim Tipo_documentooo As String = UCase(comboTipoDocumento.Text)
        ' FT, PP and OR can be confirmed without full payment. This check reads
        ' comboTipoDocumento, while PREPARAR_PAGAMENTOS reads rodapeCodigoTipoDocumento; the combo
        ' handler copies one to the other only when the total is above 0.
        If ValorEntregue >= Total_a_Pagar Or Tipo_documentooo = "FT" Or Tipo_documentooo = "PP" Or Tipo_documentooo = "OR" Then
            botaoConfirmarSo.Enabled = True
            ValidacaoValorCaixa.Text = "O valo informado é suficiente!"
            ValidacaoValorCaixa.Visible = False
        Else
            botaoConfirmarSo.Enabled = False
            ValidacaoValorCaixa.Text = "O valor entregue não pode ser menor que o valor total!"
            ValidacaoValorCaixa.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the agreements dialog with the sale code and the value with tax, then reloads so that
    ''' any new financial discount appears in the totals.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO_FINANCEIRO()
        Dim AcordosSoh = New FrmAcordos
        AcordosSoh.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        AcordosSoh.rodapeValorDaVenda.Text = rodapeTotalGeralComImposto.Text
        AcordosSoh.ShowDialog()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub CALCULAR()

    End Sub

    ''' <summary>
    ''' Applies the chosen payment form. For a single form, it looks the form up by its text, with
    ''' blank or a single space meaning "Numerário", and stores its designation, its account (which
    ''' ENTREGAR_VALOR uses to choose cash or bank) and its AGT code. For "Múltiplas Formas", it
    ''' shows the grid panel and marks the footer fields "Múltiplas". Either way it finishes by
    ''' reloading and updating visibility.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()
        ' Confirmation stays disabled until ENTREGAR_VALOR enables it again.
        botaoConfirmarSo.Enabled = False
        rodapeValorEntregue.Text = 0
        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            PanelMultiplosPagamentos.Visible = False
            PanelEsquerdaCaixa.Visible = True
            Dim FORMAS = New FormasDePagamentoBD(dalbenia.String_de_Conexao)
            Dim Designacao_da_forma As String = ComboFormaDePagamento.Text
            If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then
                Designacao_da_forma = "Numerário"
            End If
            FORMAS = dd.BUSCAR_UMA_FORMA(Designacao_da_forma)
            rodapeFormasDePagamento.Text = FORMAS.Designacao
            rodapeContaFormaPagamento.Text = FORMAS.ContaRelacionada
            rodapeCodigoForma.Text = FORMAS.CodigoAGT
            Dim pgmto = New FormaDePgmtDaFacturaresumo
            ' The payment text starts at the full total; ENTREGAR_VALOR later rewrites it with the
            ' covered amount.
            pgmto = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(FORMAS.Designacao, FORMAS.CodigoAGT, FORMAS.ContaRelacionada, rodapeTotalGeralaPagar.Text)
            rodapeFormasDePagamento.Text = pgmto.Texto
            Dim Valor_Coberto As Double = 0

            If IsNumeric(textoValorCaixa.Text) Then
                Valor_Coberto = textoValorCaixa.Text
            End If

            ' At this point the footer holds the typed amount in the sale currency, without
            ' conversion. ENTREGAR_VALOR later overwrites it with the value multiplied by the
            ' rate.
            rodapeValorEntregue.Text = Valor_Coberto
        Else
            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False

            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            ' Clearing the box raises TextChanged, so ENTREGAR_VALOR runs and, in this mode, reads
            ' the grid.
            textoValorCaixa.Text = ""
            rodapeValorEntregue.Text = 0
        End If
        ' The reload runs after the footer fields change, and for FR it may prefill the cash box
        ' again.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        CONTROLAR_VISIBILIDADE()
    End Sub

    ''' <summary>
    ''' Sets the window title from the document code: FT, FR, PP (the proforma name from the
    ''' settings, in upper case), or "DOCUMENTO" for anything else.
    ''' </summary>
    Private Sub DEFINIR_TITULO_DO_RELATORIO()
        Dim PNome As String
        Dim Titulo As String
        Dim Nome_da_factura As String = rodapeCodigoTipoDocumento.Text
        PNome = "DOCUMENTO"
        If UCase(Nome_da_factura) = "FT" Then
            PNome = "FACTURA"
        Else
            If UCase(Nome_da_factura) = "FR" Then
                PNome = "FACTURA RECIBO"
            Else
                If UCase(Nome_da_factura) = "PP" Then
                    PNome = UCase(NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma)
                End If
            End If
        End If
        Titulo = "ANGO GESTÃO/EMITINDO  [" & PNome & "]"
        Me.Text = Titulo
    End Sub

#End Region

#Region "Verbos reservados a eventos da tela, executados automaticamente para actualizar e manter sincronismo com a camada de apresentação"

    ''' <summary>
    ''' Order matters: PREPARAR_PAGAMENTOS triggers the first reload through SELECCIONAR_FORMA, and
    ''' the title step reads the document code left by the first step.
    ''' </summary>
    Private Sub FrmTelaDeVendaPS23_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CARREGAMENTO_INICIAL()
        PREPARAR_PAGAMENTOS()
        DEFINIR_TITULO_DO_RELATORIO()
    End Sub

    Private Sub ExcluirEsteProdutoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirEsteProdutoToolStripMenuItem.Click
        ECLUIR_ITEM_DA_LISTA()
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
    End Sub

    Private Sub comboMoeda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub textoValorCaixa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoValorCaixa.TextChanged
        ENTREGAR_VALOR()
    End Sub

    ''' <summary>
    ''' Recomputes on several grid events so the split follows the user's edits. CellValidating runs
    ''' before the edited value is committed, so that run still sees the old value; CellValueChanged
    ''' and CellValidated see the new one.
    ''' </summary>
    Private Sub TabelaPagamentos2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated
        ENTREGAR_VALOR()
    End Sub

    ''' <summary>
    ''' The footer stamp, text written with Now at the last reload, is converted to Date for the
    ''' comparison. A clock set back earlier than the stamp opens FrmRecuouDataBisbilhotando
    ''' instead. Otherwise the sale needs at least one line, and only an FT with the limit enforced
    ''' is checked against credit. For example, available credit 5000 with a credit part of 8000
    ''' blocks it.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click
        '2018-04-27
        If rodapeDataUltmoDocumento.Text <= Now Then
            Dim Valor_Exceder_o_limite As Boolean = NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito
            If tabelaProdutos.Rows.Count > 0 Then
                Dim Credito_disponivel As Double = rodapeCreditoClienteDisponivel.Text
                Dim Valor_a_prazo As Double = rodapeValorPrazo.Text
                If (Credito_disponivel >= Valor_a_prazo) Or (UCase(comboTipoDocumento.Text) <> "FT") Or (Not Valor_Exceder_o_limite) Then
                    CONTINUAR_COM_A_VENDA_NOVA()
                Else
                    Dim F1 As String = "NÃO É POSSÍVEL CONTINUAR COM A EMISÃO DA FACTURA!"
                    Dim F2 As String = "Porque excedeu o limite máximo de crédito do cliente."
                    Dim COMBINACAO As String = F1 & vbNewLine & F2
                    MessageBox.Show(COMBINACAO, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim F1 As String = Adjectivo + "Não existem produtos no cexto!"
                Dim F2 As String = "Portanto, a venda não serã confirmada."
                Dim COMBINACAO As String = F1 & vbNewLine & F2
                MessageBox.Show(COMBINACAO, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim novaf As New FrmRecuouDataBisbilhotando
            novaf.ShowDialog()

        End If
    End Sub


    ''' <summary>
    ''' Codigo_do_momento is reset to "Vazio" before the dialog opens. Only when it comes back as
    ''' something other than "Vazio" or empty is the client loaded, followed by the reload and the
    ''' split, in that order.
    ''' </summary>
    Private Sub botaoAddCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAddCliente.Click
        Codigo_do_momento = "Vazio"
        Dim M As New FrmClienteTelaDeVenda
        M.ShowInTaskbar = False
        M.rodapeEntidade.Text = "Cliente"
        M.ShowDialog()
        If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then
            BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_momento)
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            ENTREGAR_VALOR()
        End If
    End Sub

    Private Sub Panel8_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel8.Paint

    End Sub

    ''' <summary>
    ''' After a Yes answer, deletes the unconfirmed sale from the proforma or real records, as the
    ''' flag decides. The form closes only when the delete reports success.
    ''' </summary>
    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click
        Dim pergunta As String = "Tem certeza de que deseja cancelar" & vbNewLine & "a emissão deste documento?"
        If MessageBox.Show(pergunta, "Ango Gestão/Cancelando a venda", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim Codigo_da_venda As String = rodapeCodigoFactura.Text
            Dim PROFORMAOUREAL As Boolean = rodapeEhProforma.Text 'Determina como sendo cancelamento de venda ou Cancelamento de PS
            Dim Cliente = New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, PROFORMAOUREAL)
            If Cliente.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(Codigo_da_venda) = True Then
                MessageBox.Show("A FACTURA FOI CANCELADA!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                Dim Falha As String = "Falha: Não foi possível cancelar a emissão do documento!" & "Verifique os dados e tente novamente."
                MessageBox.Show(Falha, "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub comboProduto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboProduto.SelectedIndexChanged
        DETALHAR_UM_PRODUTO()
    End Sub

    Private Sub textoQuantidade_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoQuantidade.ValueChanged
        CALCULAR()
    End Sub

    ''' <summary>
    ''' Adds the line, then reloads, then recomputes the split; ENTREGAR_VALOR needs the reloaded
    ''' total.
    ''' </summary>
    Private Sub botaoAdicionarServico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionarServico.Click
        ADICIONAR_ITEM()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        ENTREGAR_VALOR()
    End Sub

    Private Sub opcaoExcluirTodosProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoExcluirTodosProdutos.Click
        LIMPAR_TODA_TABELA()
    End Sub

    ''' <summary>
    ''' "CONSUMIDOR FINAL" acts as a placeholder that a click clears.
    ''' </summary>
    Private Sub textoApelido_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles textoApelido.MouseClick
        If UCase(textoApelido.Text) = "CONSUMIDOR FINAL" Then
            textoApelido.Text = ""
        End If
    End Sub

    Private Sub textoApelido_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles textoApelido.Validated
        ' The placeholder comes back when the field is left empty or holds a single space.
        If UCase(textoApelido.Text) = "" Or UCase(textoApelido.Text) = " " Then
            textoApelido.Text = "CONSUMIDOR FINAL"
        End If
    End Sub

    Private Sub comboTipoDocumento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboTipoDocumento.SelectedIndexChanged
        ' CInt rounds the total text, so 0.4 becomes 0 and the document code is not copied.
        ' Non-numeric text throws InvalidCastException.
        If CInt(rodapeTotalGeralaPagar.Text) > 0 Then
            rodapeCodigoTipoDocumento.Text = comboTipoDocumento.Text
        End If
    End Sub

#End Region

End Class
