' Runs the sale screen for an order: on load it takes the till, date, series, currency and
' activity, creates the order or reopens it, loads its customer and lines into the footers and
' basket grid, and fills the payment methods. Every change of currency, payment method, amount
' typed or payment grid rewrites the footers and calls VALIDAR_VENDA, which enables the confirm
' button only when nothing is missing. The footer text boxes are the state that all methods share,
' read back with implicit or IsNumeric-guarded conversions. Confirming checks the clock, the
' basket and the credit limit, then CONTINUAR_COM_A_VENDA_NOVA confirms and registers the order
' and closes the form.
Partial Public Class FrmTelaDeVenda2021_SelriZo
    Inherits System.Windows.Forms.Form

    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click

        Dim SaldoExistente As Double
        Dim ValorCompra As Double

        ' rodapeDataUltmoDocumento is rewritten with Now on every load of the details (see
        ' CARREGAR_TODOS_DETALHES_DA_VENDA), so a stored time later than the current clock sends
        ' the flow to the dialog at the end instead of the sale.
        If Not CDate(Me.rodapeDataUltmoDocumento.Text) > Now() Then

            ' This counts the grid rows. VALIDAR_VENDA counts items from rodapeTotalDeItens
            ' instead.
            If Me.tabelaProdutos.Rows.Count > 0 Then

                ' The footer texts are converted to Double implicitly. Available credit can be
                ' negative once the customer owes more than the limit.
                SaldoExistente = Me.rodapeCreditoClienteDisponivel.Text
                ValorCompra = Me.rodapeValorPrazo.Text

                ' Only an FT is checked against credit; any other document type goes straight on.
                ' For example, 30000 available against 45000 at term on an FT asks the question
                ' below, while the same numbers on another type do not.
                If SaldoExistente >= ValorCompra Or UCase(Me.rodapeCodigoTipoDocumento.Text) <> "FT" Then

                    CONTINUAR_COM_A_VENDA_NOVA()


                Else


                    Dim pregunta_se_quer_prosseguir As String
                    Dim pergunta_se_quer_prosseguir As String
                    Dim linhagem As String

                    pregunta_se_quer_prosseguir = "EXCEDEU O LIMITE MÁXIMO DE CRÉDITO PARA ESTE CLIENTE"
                    pergunta_se_quer_prosseguir = "Deseja continuar mesmo assim?"
                    linhagem = pregunta_se_quer_prosseguir & vbCrLf & pergunta_se_quer_prosseguir


                    ' Only Yes goes on with the sale. No, or closing the box, leaves the form as
                    ' it is.
                    If MessageBox.Show(linhagem, "Controlo de créditos!", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then


                        CONTINUAR_COM_A_VENDA_NOVA()


                    End If


                End If


            Else

                Dim pregunta As String
                Dim avizo As String
                Dim linhazinha As String

                ' The message is prefixed with EU2.Adjectivo, and nothing is saved or confirmed on
                ' this path.
                pregunta = EU2.Adjectivo & "Não existem produtos no cexto!"
                avizo = "Portanto, a venda não serã confirmada."
                linhazinha = pregunta & vbCrLf & avizo

                MessageBox.Show(linhazinha, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If


        Else

            ' The dialog is modal, and after it closes the sale stays unconfirmed.
            Dim bichaAberta As New FrmRecuouDataBisbilhotando
            bichaAberta.ShowDialog()


        End If

    End Sub

    ''' <summary>
    ''' Opens the agreements form for this order with its code, the activity "Enco" and the total
    ''' with tax, and waits for it to close. It then re-runs validation and reloads the order's
    ''' details from the store, so the footers show whatever the dialog recorded.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO()

        With New FrmAcordos

            .rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
            .rodapeActividade.Text = "Enco"
            .rodapeValorDaVenda.Text = rodapeTotalGeralComImposto.Text
            .ShowDialog()

            Call VALIDAR_VENDA()
            Call CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

        End With
    End Sub

    ''' <summary>
    ''' Counts the basket rows whose column 1, the product name written by
    ''' CARREGAR_TODOS_DETALHES_DA_VENDA, equals the given name ignoring case. It returns True for
    ''' one or more matches and False for an empty basket.
    ''' </summary>
    Private Function ESTE_PRODUTO_TA_NO_SEXTO(ByVal Nome_do_Produto50 As String) As Boolean

        Dim myRegionalCPD As New DataGridViewCellStyle


        Dim t As Integer = tabelaProdutos.Rows.Count
        Dim Total_de_produtos_322 As Double = 0

        Dim w As String


        For n = 0 To t - 1

            w = tabelaProdutos.Rows(n).Cells(1).Value


            If UCase(w) = UCase(Nome_do_Produto50) Then

                Total_de_produtos_322 = Total_de_produtos_322 + 1

            End If

        Next

        Return Total_de_produtos_322 > 0

    End Function

    Private Sub EDITAR_PRODUTO()

    End Sub

    Private Sub textoPrecoUnitarioVisulizacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call EDITAR_PRODUTO()

    End Sub

    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click

        ' Both shared values are cleared first, so a code left by an earlier pick is not mistaken
        ' for this one; the customer dialog is where Codigo_do_momento is read back from.
        String_do_momento = ""
        Codigo_do_momento = ""

        Dim dia As New FrmClienteTelaDeVenda

        With dia

            .ShowInTaskbar = False
            .rodapeEntidade.Text = "Cliente"

            .ShowDialog()

            ' A cancelled or empty pick ("" or "VAZIO" in any case) leaves the current customer
            ' untouched. Otherwise only the footers are refilled from the chosen code.
            If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then

                Call BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_momento)

            End If

        End With
    End Sub

    Private Sub botaoDescontoGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoDescontoGlobal.Click

        Call EFECTUAR_DESCONTO()


    End Sub


    ''' <summary>
    ''' Asks before closing. Yes closes the form with no confirmation step, so the order created or
    ''' reopened on load is left as it is in the store.
    ''' </summary>
    Private Sub PausarEmissãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PausarEmissãoToolStripMenuItem.Click
        Dim pregunta1 As String
        Dim pergunta2 As String
        Dim linhagem As String



        pregunta1 = "Esta opção permite manter o documento aberto"

        pergunta2 = "E posteriormente poderá ser retomada!" & vbCrLf & vbCrLf & "Deseja pausar a emissão do documento?"
        linhagem = pregunta1 & vbCrLf & pergunta2


        If MessageBox.Show(linhagem, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Opens the comment form for this order, marked as activity "ENCO" and not a proforma. Nothing
    ''' on this form is reloaded after it closes.
    ''' </summary>
    Private Sub AdicionarComentárioNaFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdicionarComentárioNaFacturaToolStripMenuItem.Click

        Dim pork As New FrmComentarioDeFT
        With pork

            .rodapeActividade.Text = "ENCO"
            .rodapeEhProforma.Text = "False"
            .rodapeCodigoVenda.Text = Me.rodapeCodigoFactura.Text

            .ShowDialog()

        End With
    End Sub

    ''' <summary>
    ''' Opens the service form with this order's date and code. After it closes, the lines and
    ''' totals are reloaded first and then validated, so the confirm button reflects the service
    ''' just added.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim Add As New FrmAddServicoEncoLava

        With Add

            .rodapeData.Text = Me.rodapeData.Text
            .rodapeCodigoFactura.Text = Me.rodapeCodigoFactura.Text
            .ShowDialog()
        End With

        Call CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        Call VALIDAR_VENDA()


    End Sub

    ''' <summary>
    ''' Sets the pickup date from today's midnight plus the amount and unit chosen;
    ''' CONTINUAR_COM_A_VENDA_NOVA sends textoDataLevantamento as the expected delivery.
    ''' </summary>
    Private Sub CALCULAR_TEMPO()

        Dim TODAY = Now.Date
        Dim DataA As DateTime
        Dim tempo = Convert.ToInt32(textoTempo.Value)
        Dim UT = Me.comboUnidadeTempo.Text


        ' The unit is matched ignoring case, so "dias" and "Dia (s)" both count as days.
        Select Case UCase(UT)

            Case "DIA", "DIAS", "DIA (S)"
                DataA = TODAY.AddDays(tempo)
            Case "HORA", "HORAS", "HORA (S)"
                ' Hours are added to midnight, not to the current time. For example, 5 with
                ' "HORAS" gives today at 05:00, and 3 with "DIAS" gives three days from today at
                ' 00:00.
                DataA = TODAY.AddHours(tempo)
            Case Else
                ' Any other unit falls back to today at midnight and warns the user.
                DataA = TODAY
                MessageBox.Show("Unidade de tempo inválida!")
        End Select

        Me.textoDataLevantamento.Value = DataA

    End Sub


    Private Sub textoTempo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoTempo.ValueChanged
        Call CALCULAR_TEMPO()
    End Sub

    ''' <summary>
    ''' Only a selection in the combo triggers this recompute; text typed without a selection does
    ''' not.
    ''' </summary>
    Private Sub comboUnidadeTempo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboUnidadeTempo.SelectedIndexChanged
        Call CALCULAR_TEMPO()
    End Sub

    ''' <summary>
    ''' Puts the customer's name, contacts and credit in the footers: what is left of the limit once
    ''' what the customer owes is taken off (it goes negative past the limit).
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)
        ' The same table name is passed to the constructor and to the lookup.
        Dim Nome_da_Tabela As String = "Cliente"
        Dim OBJECTO_Cliente As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Nome_da_Tabela)
        Dim OBJECTO_Cliente_CARREGADO As Lanrobex.Cliente = OBJECTO_Cliente.BUSCAR_UM_CLIENTE_POR_CODIGO(Nome_da_Tabela, Codigo_do_Cliente50)
        ' Debt is looked up by the code of the loaded record, not the code passed in.
        Dim Total_Dividas_Deste_Cliente As Double = kd.QUANTO_DEVE_ESTE_CLIENTE(OBJECTO_Cliente_CARREGADO.Codigo_Cliente)

        rodapeCodigoCliente.Text = OBJECTO_Cliente_CARREGADO.Codigo_Cliente
        rodapeApelido.Text = OBJECTO_Cliente_CARREGADO.Nome_Cliente
        rodapeApelido2.Text = OBJECTO_Cliente_CARREGADO.Nome_Cliente
        rodapeMoradaDoClienteXML.Text = OBJECTO_Cliente_CARREGADO.MoradaDoClienteXML
        rodapeCreditoActual.Text = Total_Dividas_Deste_Cliente
        rodapeVolumeCredito.Text = OBJECTO_Cliente_CARREGADO.Limite_de_credito
        ' Available credit is the limit less the debt. For example, a limit of 50000 with 20000
        ' owed leaves 30000, and 60000 owed leaves -10000, which fails the credit check on confirm
        ' for any positive amount at term on an FT.
        rodapeCreditoClienteDisponivel.Text = OBJECTO_Cliente_CARREGADO.Limite_de_credito - Total_Dividas_Deste_Cliente
        rodapeNIFCli.Text = OBJECTO_Cliente_CARREGADO.Contribuinte
        rodapeTelefoneCliente.Text = OBJECTO_Cliente_CARREGADO.Telefones_Todos
        rodapeNumeroDeCompras.Text = OBJECTO_Cliente_CARREGADO.NumeroTotalDeComprasDeProdutos
    End Sub

    ''' <summary>
    ''' Lists the order's lines in the basket (number, service, unit price, quantity, total, item,
    ''' product) and puts its totals in the footers and legends, in the currency of the footer.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(ByVal Codigo_Venda50 As String)
        Dim Codigo_da_moeda As String = rodapeCodigoMoeda.Text
        Dim Taxa_de_cambio As Double = 0
        ' A missing or non-numeric rate stays 0; otherwise it is rounded to four decimals before
        ' the totals are computed in the footer's currency.
        If IsNumeric(rodapeTaxaCambio.Text) Then Taxa_de_cambio = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaCambio.Text, 4)
        Dim TOTAIS As New Lanrobex.EncoDetalheResumoGeral2444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Codigo_Venda50, Codigo_da_moeda, Taxa_de_cambio)

        rodapeTotalGeralCMV.Text = TOTAIS.TotalCurstoDasExistencias
        rodapeTotalGeralDescontoComercial.Text = TOTAIS.TotalDescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = TOTAIS.TotalDescontoFinanceiro
        rodapeTotalGeralSemDesconto.Text = TOTAIS.TotalSemDescontos
        rodapeTotalGeralComImposto.Text = TOTAIS.TotalComDescontoComercialComIva
        rodapeAcordosXML.Text = CStr(TOTAIS.AcordosXML)
        ' This timestamp is what the confirm button compares against the clock.
        rodapeDataUltmoDocumento.Text = Now()
        rodapeTotalGeralDebitoOuCredito.Text = TOTAIS.ValorDebitoOuCredito
        rodapeTotalGeralComDescontoFinanceiro.Text = TOTAIS.TotalComDescontoFinanceiro
        rodapeValorAdiantado.Text = TOTAIS.ValorAdiantado
        rodapeTotalGeralaPagar.Text = TOTAIS.TotalFinalaPagarAOA
        rodapeTotalGeralaPagarUSD.Text = TOTAIS.TotalFinalaPagarUSD
        rodapeTotalGeralIva.Text = TOTAIS.TotalDoIva
        rodapeTotalGeralTributavel.Text = TOTAIS.TotalTributavel

        ' The advance legend is always shown in "Kz", whatever currency is chosen.
        legendaAdiantamento.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.ValorAdiantado, True, "Kz", 4)
        legendaDescontoGlobal.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.TotalDescontoFinanceiro, True, Codigo_da_moeda, 4)
        legendaPrecoTotal.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.TotalSemDescontos, True, Codigo_da_moeda, 4)
        legendaDesconto.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.TotalDescontoComercial, True, Codigo_da_moeda, 4)
        legendaIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.TotalDoIva, True, Codigo_da_moeda, 4)
        ' Only AOA shows the kwanza total; any other currency shows the USD total.
        If UCase(Codigo_da_moeda) = "AOA" Then
            legendaPrecoFinal2.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.TotalFinalaPagarAOA, True, Codigo_da_moeda, 4)
        Else
            legendaPrecoFinal2.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.TotalFinalaPagarUSD, True, Codigo_da_moeda, 4)
        End If

        Dim Contador As Integer = 0
        ' The grid is emptied before refilling so repeated reloads do not duplicate lines.
        tabelaProdutos.Rows.Clear()
        For Each LinhaVenda As Lanrobex.EncomendaDetalhes444 In ff1.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)
            Contador += 1
            ' Unit price and line total are always formatted as "AOA". The columns after the
            ' totals hold the item code, an empty cell, the text "Lotes" and the product code.
            tabelaProdutos.Rows.Add(Contador, LinhaVenda.NomeDoProduto, Converter.COLOCAR_NO_FORMATO_CLIENTE(LinhaVenda.PU_Comm_Imposto, False, "AOA", 4), LinhaVenda.Quantidade,
                                    Converter.COLOCAR_NO_FORMATO_CLIENTE(LinhaVenda.PT_com_IMposto, False, "AOA", 4), LinhaVenda.CodigoItem, Nothing, "Lotes", LinhaVenda.CodigoProduto)
        Next
        tabelaProdutos.ClearSelection()
        ' The count of loaded lines, 0 for an empty order, is what VALIDAR_VENDA reads to block a
        ' sale with no products.
        rodapeTotalDeItens.Text = Contador
    End Sub

    ''' <summary>
    ''' Enables the confirmation when the discount is not negative, what was handed over (at the
    ''' exchange rate) covers what is to pay, or the document is an FT, and the basket has lines;
    ''' otherwise the legend says what is missing.
    ''' </summary>
    Private Sub VALIDAR_VENDA()
        Dim valorEntregue As Double = 0
        ' Any non-numeric input leaves its value at 0. The amount handed over is multiplied by the
        ' footer rate, so for example 100 at a rate of 800 counts as 80000.
        If IsNumeric(rodapeTaxaCambio.Text) And IsNumeric(rodapeValorEntregue.Text) Then
            valorEntregue = rodapeValorEntregue.Text * rodapeTaxaCambio.Text
        End If
        Dim valorFinalDestaVenda As Double = 0
        If IsNumeric(rodapeTotalGeralaPagar.Text) Then valorFinalDestaVenda = rodapeTotalGeralaPagar.Text
        Dim descontoFinanceiroTodosItems As Double = 0
        If IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text) Then descontoFinanceiroTodosItems = rodapeTotalGeralDescontoFinanceiro.Text
        Dim totalDeItems As Integer = 0
        If IsNumeric(rodapeTotalDeItens.Text) Then totalDeItems = rodapeTotalDeItens.Text

        Dim Falta As String = ""
        ' The checks run in order and only the first failing one is shown. For example, a negative
        ' discount is reported even when the basket is also empty.
        If descontoFinanceiroTodosItems < 0 Then
            Falta = "O valor do desconto informado é negativo!"
        ElseIf valorEntregue < valorFinalDestaVenda And UCase(rodapeCodigoTipoDocumento.Text) <> "FT" Then
            Falta = "O valor entregue é inferior ao Valor líquido!"
        ElseIf totalDeItems = 0 Then
            Falta = "Não existe produtos no cexto!"
        End If
        legendaValidaPagamento.Text = If(Falta = "", "Correcto!", Falta)
        legendaValidaPagamento.ForeColor = If(Falta = "", Color.Green, Color.Red)
        legendaValidaPagamento.Visible = True
        ' The confirm button is the only way to reach CONTINUAR_COM_A_VENDA_NOVA, so it stays
        ' disabled while any message is shown.
        botaoConfirmarSo.Enabled = Falta = ""
    End Sub

    ''' <summary>
    ''' Confirms the order with the footers' totals and payments and the pickup date as the expected
    ''' delivery; then registers it in the AGT register, which reads it back whole and gives it its
    ''' number and the four characters of its signature, and confirms it again with them (the
    ''' standard sale and code "0" are not registered and keep the defaults below). Closes when done.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        ' Any footer that is not numeric is sent as 0 instead of raising an error.
        Dim Numero = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        Dim CodigoDaFactura As String = rodapeCodigoFactura.Text
        Dim CodigoDoTipoDeDocumento As String = rodapeCodigoTipoDocumento.Text
        Dim FormaDePagamento As String = rodapeFormasDePagamento.Text
        ' An FT is paid later: no payment form, the whole amount at term.
        If UCase(CodigoDoTipoDeDocumento) = "FT" Then FormaDePagamento = "Vazio"
        Dim DataDeEmissao As Date = Now
        Dim EnderecoXML As String = CStr(NAVEGANDO.NÓS_SOMOS.EnderecoXML)
        ' The lambda reads the footers each time it is called, so both confirmations send the
        ' footers as they stand at that moment; only the document code, the four characters and
        ' the treasury flag change between calls.
        Dim Confirmar = Function(CodigoAGT As String, Hash As String, Lancar As Boolean) ssa.CONFIRMAR_VENDA_ACTUALIZANDO_A2(
                                    rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, CodigoAGT, CodigoDaFactura,
                                    rodapeCodigoCliente.Text, rodapeApelido.Text, Numero(rodapeTotalGeralSemDesconto.Text), Numero(rodapeTotalGeralIva.Text), CInt(Numero(rodapePrazo.Text)),
                                    Numero(rodapeValorBanco.Text), Numero(rodapeValorCaixa.Text), Numero(rodapeValorPrazo.Text), Numero(rodapeValorEntregue.Text), 0, CInt(Numero(rodapeNumeroPrestacoes.Text)),
                                    Numero(rodapeTotalGeralCMV.Text), Numero(rodapeTotalGeralDescontoComercial.Text), Numero(rodapeTotalGeralDescontoFinanceiro.Text), CodigoDoTipoDeDocumento,
                                    rodapeNIFCli.Text, rodapeTelefoneCliente.Text, Numero(rodapeTotalGeralTributavel.Text), Hash, DataDeEmissao.Date, FormaDePagamento, EnderecoXML,
                                    rodapeMoradaDoClienteXML.Text, "P", EU2.USER_NAME, EU2.USER_NAME, Lancar, rodapeCodigoMoeda.Text, Numero(rodapeTaxaCambio.Text), "Vazio", "Vazio",
                                    rodapeCAE.Text, "Aqui", textoDataLevantamento.Value)
        Dim LancarNaTesouraria As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_Toda_venda_sera_lancada_na_tesouraria

        Dim quatro_caracteres As String = "mnta"
        ' This placeholder code, such as "FT " followed by the year and "/0", and the four
        ' characters "mnta" are what a sale keeps when it is not registered.
        Dim Codigo_4digitos_ano As String = CodigoDoTipoDeDocumento & " " & Now.Year & "/0"
        Dim Registar As Boolean = EhVendaPadrao80 = False And CodigoDaFactura <> "0"
        ' When the sale is to be registered, the first confirmation never posts to the treasury;
        ' only the second does, so with the setting on the amount is posted once. For example,
        ' with the setting on and Registar True, the first call gets False and the second gets
        ' True.
        Dim Confirmada As Boolean = Confirmar(Codigo_4digitos_ano, quatro_caracteres, LancarNaTesouraria And Not Registar)
        ' If the first confirmation fails, nothing is registered and the failure message is shown.
        If Confirmada And Registar Then
            ' The debit or credit total is rounded to four decimals before it is passed to the
            ' register.
            Dim Credito As Double = Lanrobex.ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(Numero(rodapeTotalGeralDebitoOuCredito.Text), 4)
            Dim Assinatura As Lanrobex.PreAssinatura = gggg.ADICIONAR_VENDA(EU2.USER_NAME, EU2.USER_NAME, NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, CStr(Now.Month), CodigoDoTipoDeDocumento, 0,
                                    rodapeCodigoSerie.Text, "Vazio", rodapeCAE.Text, CodigoDaFactura, DataDeEmissao.Date, DataDeEmissao, rodapeCodigoCliente.Text, EnderecoXML, EnderecoXML,
                                    Numero(rodapeTotalGeralSemDesconto.Text), Numero(rodapeTotalGeralDescontoComercial.Text), Numero(rodapeTotalGeralIva.Text), 0, Credito, CStr(DataDeEmissao.Date),
                                    Lanrobex.ModoPgmtoConverter.DE_TEXTO_JALNEVAN_PARA_TEXTO_XML_AGT(FormaDePagamento, DataDeEmissao.Date), "P", "Vazio", DataDeEmissao, NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste,
                                    rodapeMoedaXML.Text, rodapeAcordosXML.Text, True, "Vazio", "Vazio", True, VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)
            ' The code returned replaces the placeholder, and it is the one shown to the user on
            ' success.
            Codigo_4digitos_ano = Assinatura.Codigo_do_documentoAgt
            Confirmada = Confirmar(Codigo_4digitos_ano, Assinatura.Quatro_caracteres, LancarNaTesouraria)
        End If

        ' On failure the form stays open so the user can try again.
        If Confirmada Then
            MessageBox.Show("Documento emitido: " & Codigo_4digitos_ano, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("Falha: Não foi possível concluir a venda!", "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The callers set the document type and the customer, and "Novo" (or nothing) for a new order
    ''' or the code of the open one in rodapeCodigoFactura.
    ''' </summary>
    Private Sub FrmTelaDeVenda2021_SelriZo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The till code must be set first, because INICIALIZAR_VENDA sends it when creating the
        ' order.
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        ' The environment comes before the order, since creation uses the CAE and the detail load
        ' uses the currency and rate set here.
        PREPARAR_AMBIENTE_AO_CARREGAR()
        INICIALIZAR_VENDA()
        ' Payments come after the order because digitar_valor_da_caixa splits the total to pay
        ' that the detail load wrote.
        PREPARAR_PAGAMENTOS()
        VALIDAR_VENDA()
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        ' The selection must run first because the split reads the account that SELECCIONAR_FORMA
        ' writes.
        SELECCIONAR_FORMA()
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixa.TextChanged
        ' This runs on every keystroke, so the amount handed over, the change and the validation
        ' follow what is typed.
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ' Any change in the table of several payment methods recomputes what was handed over, by kind.
    Private Sub TabelaPagamentos2_Mudou(sender As Object, e As EventArgs) Handles TabelaPagamentos2.CellValidated, TabelaPagamentos2.CellValidating, TabelaPagamentos2.CellValueChanged, TabelaPagamentos2.MouseLeave
        ' The handler is wired to several grid events, so it can run many times per edit. Each run
        ' rebuilds the totals from the whole grid, so repeated runs write the same footers.
        Dim Pagamentos As Lanrobex.FormaDePgmtDaFacturaresumo = Lanrobex.ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
        rodapeValorEntregue.Text = CStr(Pagamentos.Valor_Total)
        rodapeValorCaixa.Text = CStr(Pagamentos.Valor_Caixa)
        rodapeValorBanco.Text = CStr(Pagamentos.Valor_Banco)
        rodapeValorPrazo.Text = CStr(Pagamentos.Valor_a_prazo)
        rodapeFormasDePagamento.Text = Pagamentos.Texto
        CALCULA_TROCO()
        VALIDAR_VENDA()
    End Sub

    ' The totals are shown again in the currency chosen, at its rate.
    Private Sub comboMoeda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        ' The rate is written to the footer before the reload, so the totals are recomputed at the
        ' new rate.
        Dim MoedaEscolhida As Lanrobex.Moeda = xx1.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)
        rodapeCodigoMoeda.Text = MoedaEscolhida.CodigoMoeda
        rodapeTaxaCambio.Text = MoedaEscolhida.TaxaDeCambio
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        ' The currency XML is built after the reload because it takes the USD total that the
        ' reload just wrote.
        rodapeMoedaXML.Text = Lanrobex.MoedaAGT.CRIAR_MOEDA_XML(MoedaEscolhida.CodigoMoeda, Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTotalGeralaPagarUSD.Text, 4), MoedaEscolhida.TaxaDeCambio)
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' The order's date (its services take it), series (of its document type), currency and the
    ''' company's activity.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        ' The order's date is today at midnight, as text; the service form takes it from here.
        rodapeData.Text = Now.Date
        rodapeCodigoSerie.Text = Lanrobex.Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeCodigoTipoDocumento.Text)
        ' The combo is filled after its text is set, so no currency change runs before the order exists.
        comboMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
        ' The XML is built with an amount of 0 here; a currency change rebuilds it with the real
        ' total.
        rodapeMoedaXML.Text = Lanrobex.MoedaAGT.CRIAR_MOEDA_XML(NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 0, NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio)
        comboMoeda.Items.AddRange(xx1.LISTAR_TODOS_CODIGOS().ToArray())
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
    End Sub

    ''' <summary>
    ''' A new order is created for the customer in the footer and its code goes to
    ''' rodapeCodigoFactura; an open one is brought back with its customer and its services.
    ''' </summary>
    Private Sub INICIALIZAR_VENDA()
        ' Both markers are matched ignoring case. Any other text is taken as the code of an order
        ' already stored.
        If UCase(rodapeCodigoFactura.Text) = "NOVO" Or UCase(rodapeCodigoFactura.Text) = "VAZIO" Then
            ' The customer footers are filled before creation because the order is created with
            ' the name, NIF, phone and address read from them.
            BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)
            rodapeCodigoFactura.Text = vvvvv.ADICIONAR_VENDA_INICIALIZADA(rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual,
                rodapeCodigoCliente.Text, rodapeApelido.Text, Now, rodapeCodigoTipoDocumento.Text, rodapeNIFCli.Text, rodapeTelefoneCliente.Text, "P",
                NAVEGANDO.NÓS_SOMOS.EnderecoXML, rodapeMoradaDoClienteXML.Text, EU2.USER_NAME, EU2.USER_NAME, EU2.NOME_COMPLETO, rodapeCAE.Text, "Aqui")
        Else
            ' For an open order the customer comes from the stored order, not from the footer.
            BUSCAR_E_TETALHAR_CLIENTE(vvvvv.BUSCAR_UMA_ENCOMENDA(rodapeCodigoFactura.Text).Codigo_Cliente)
        End If
        ' The order's lines and totals are loaded in both cases.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    ''' <summary>
    ''' Fills the payment methods (the combo, and the table for several methods) and takes the
    ''' default one.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()
        For Each forma As Lanrobex.FormasDePagamentoBD In fm.LISTAR_TODAS_FORMAS(True)
            ComboFormaDePagamento.Items.Add(forma.Designacao)
            ' "MF" (several methods) has no row of its own in the table.
            If forma.CodigoAGT <> "MF" Then TabelaPagamentos2.Rows.Add(forma.CodigoAGT, forma.Designacao, "", forma.ContaRelacionada)
        Next
        ' This entry must match the text compared in SELECCIONAR_FORMA and digitar_valor_da_caixa
        ' exactly.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        ' The default comes from the invoice settings; the two calls below apply it even if no
        ' selection event fires.
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        SELECCIONAR_FORMA()
        digitar_valor_da_caixa()
    End Sub

    ''' <summary>
    ''' One method (an empty choice is "Numerário") takes its account and code from its record;
    ''' "Múltiplas Formas" shows the table of methods instead.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()
        Dim Multiplas As Boolean = ComboFormaDePagamento.Text = "Múltiplas Formas"
        PanelMultiplosPagamentos.Visible = Multiplas
        PanelEsquerdaCaixa.Visible = Not Multiplas
        If Multiplas Then
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            ' Clearing the cash box raises its TextChanged, but digitar_valor_da_caixa exits
            ' straight away while "Múltiplas Formas" is chosen.
            textoValorCaixa.Text = ""
        Else
            Dim forma As Lanrobex.FormasDePagamentoBD = dd1.BUSCAR_UMA_FORMA(If(Trim(ComboFormaDePagamento.Text) = "", "Numerário", ComboFormaDePagamento.Text))
            rodapeContaFormaPagamento.Text = forma.ContaRelacionada
            rodapeCodigoForma.Text = forma.CodigoAGT
        End If
    End Sub

    ''' <summary>
    ''' With one method, what the order costs goes to cash, bank or term by the method's account,
    ''' and the cash typed (in the document's currency) is what was handed over.
    ''' </summary>
    Private Sub digitar_valor_da_caixa()
        ' With several methods the payment grid handler owns these footers, so this method leaves
        ' them alone.
        If ComboFormaDePagamento.Text = "Múltiplas Formas" Then Exit Sub
        Dim Conta As String = UCase(rodapeContaFormaPagamento.Text)
        Dim Apagar As Double = If(IsNumeric(rodapeTotalGeralaPagar.Text), CDbl(rodapeTotalGeralaPagar.Text), 0)
        rodapeValorCaixa.Text = If(Conta = "CAIXA", Apagar, 0)
        rodapeValorBanco.Text = If(Conta = "BANCO", Apagar, 0)
        ' Any account other than "CAIXA" or "BANCO" puts the whole amount at term. For example,
        ' 90000 with account "CAIXA" gives cash 90000 and bank and term 0.
        rodapeValorPrazo.Text = If(Conta <> "CAIXA" And Conta <> "BANCO", Apagar, 0)
        ' Typed cash is multiplied by the footer rate, so 100 at a rate of 800 gives 80000 handed
        ' over; text that is not a number counts as 0.
        rodapeValorEntregue.Text = If(IsNumeric(textoValorCaixa.Text), CDbl(textoValorCaixa.Text) * CDbl(rodapeTaxaCambio.Text), 0)
        rodapeFormasDePagamento.Text = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, rodapeCodigoForma.Text, rodapeContaFormaPagamento.Text, Apagar).Texto
        CALCULA_TROCO()
    End Sub

    ' The change is what was handed over less what is to pay, never below zero.
    Private Sub CALCULA_TROCO()
        ' For example, 100000 handed over against 90000 to pay gives 10000, and 80000 gives 0.
        Dim Troco As Double = Math.Max(CDbl(rodapeValorEntregue.Text) - CDbl(rodapeTotalGeralaPagar.Text), 0)
        rodapeValorTroco.Text = Troco
        ' The legend divides by the rate to show the change in the chosen currency, so 10000 at a
        ' rate of 800 shows 12.5.
        legendaTroco.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Troco / CDbl(rodapeTaxaCambio.Text), True, rodapeCodigoMoeda.Text, 4)
    End Sub

End Class
