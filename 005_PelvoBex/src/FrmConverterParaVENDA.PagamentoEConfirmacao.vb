' Handles the payment and confirmation step that turns an order or pro-forma into a sale on this
' form. Choosing a payment method, typing cash or editing the grid of several methods fills the
' footer labels: the cash, bank and on-credit amounts, the amount handed over and the payment
' text. Each of these paths then recomputes the change and validates the sale again. The footer
' labels are the shared state, and later steps read them back with CDbl, so they must hold
' numbers. Confirming checks the products and the client's credit, then builds the sale from those
' footers and finishes it.
Imports Torvalor
Imports Lanrobex

Partial Public Class FrmConverterParaVENDA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the whole amount to pay into one of three footers, chosen by the payment method's
    ''' account, and puts the typed cash times the exchange rate into the amount handed over.
    ''' Example: total 1000 and account "Banco" gives banco 1000, caixa 0 and prazo 0. Any account
    ''' other than caixa or banco, including "Múltiplas" or empty, sends the total to prazo. Typing
    ''' 10 at a rate of 850 gives an amount handed over of 8500.
    ''' </summary>
    Private Sub digitar_valor_da_caixa()
        Dim Nome_da_conta As String = rodapeContaFormaPagamento.Text
        Dim codigo_da_forma As String = rodapeCodigoForma.Text
        Dim forma_de_pagameno As String = ComboFormaDePagamento.Text

        Dim valor_da_caixa_na_afmc As Double = 0
        ' Cash text that is empty or not numeric counts as 0. The rate and total labels are
        ' converted without such a check, so they must already hold numbers or CDbl raises an
        ' error.
        If IsNumeric(textoValorCaixa.Text) Then
            valor_da_caixa_na_afmc = CDbl(textoValorCaixa.Text) * CDbl(rodapeTaxaCambio.Text)
        End If

        Dim Valor_a_pagar_geral_AFMC As Double = CDbl(rodapeTotalGeralaPagar.Text)

        ' UCase makes the account match case-insensitive, so "caixa" and "Caixa" both take this
        ' branch.
        If UCase(Nome_da_conta) = "CAIXA" Then
            rodapeValorCaixa.Text = Valor_a_pagar_geral_AFMC
            rodapeValorBanco.Text = 0
            rodapeValorPrazo.Text = 0
        ElseIf UCase(Nome_da_conta) = "BANCO" Then
            rodapeValorCaixa.Text = 0
            rodapeValorBanco.Text = Valor_a_pagar_geral_AFMC
            rodapeValorPrazo.Text = 0
        Else
            rodapeValorCaixa.Text = 0
            rodapeValorBanco.Text = 0
            rodapeValorPrazo.Text = Valor_a_pagar_geral_AFMC
        End If
        rodapeValorEntregue.Text = valor_da_caixa_na_afmc

        Dim conta_forma_pgmt_xml As New FormaDePgmtDaFacturaresumo
        ' Only the Texto of the summary built from the method's name, code, account and total is
        ' kept, as the payment text in the footer.
        conta_forma_pgmt_xml = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, codigo_da_forma, Nome_da_conta, Valor_a_pagar_geral_AFMC)
        rodapeFormasDePagamento.Text = conta_forma_pgmt_xml.Texto
        ' Change is recomputed last because it reads the handed-over and total footers set above.
        Me.CALCULA_TROCO()
    End Sub

    ''' <summary>
    ''' The chosen method fills the footers first, so the validation that follows sees them.
    ''' </summary>
    Private Sub ComboFormaDePagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
        VALIDAR_VENDA()
    End Sub

    Private Sub textoValorCaixa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoValorCaixa.TextChanged
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' Several grid events run the same recalculation, so totals refresh while a cell is edited,
    ''' when it is committed and when the mouse leaves. During CellValidating the cell still holds
    ''' its previous value, so the new value is picked up by the CellValidated and CellValueChanged
    ''' calls.
    ''' </summary>
    Private Sub TabelaPagamentos2_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub TabelaPagamentos2_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub TabelaPagamentos2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    ''' <summary>
    ''' Writes the code and exchange rate of the record returned for the currency combo's text into
    ''' the footers, together with a currency XML built from the USD total. CALCULA_TROCO and
    ''' digitar_valor_da_caixa read rodapeTaxaCambio, so this must run before them.
    ''' </summary>
    Private Sub DEFINIR_MOEDA()


        Dim CONTA_corrente_3 As New Moeda(dalbenia.String_de_Conexao)


        CONTA_corrente_3 = xx1.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)

        Dim moeda_xml As Object

        ' The USD total is held to 4 decimal places before it goes into the currency XML.
        Dim totalGERAL_usd As Double = Converter.DEFINIR_PRECISAO_DECIMAL(CDbl(rodapeTotalGeralaPagarUSD.Text), 4)

        moeda_xml = MoedaAGT.CRIAR_MOEDA_XML(CONTA_corrente_3.CodigoMoeda, totalGERAL_usd, CONTA_corrente_3.TaxaDeCambio)

        rodapeCodigoMoeda.Text = CONTA_corrente_3.CodigoMoeda
        rodapeTaxaCambio.Text = CONTA_corrente_3.TaxaDeCambio
        rodapeMoedaXML.Text = moeda_xml

    End Sub

    Private Sub comboMoeda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Asks before closing; answering No leaves the form open with nothing changed.
    ''' </summary>
    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click
        Dim resposta As DialogResult = MessageBox.Show _
("Tem certeza de que deseja cancelar a emissão do documento?", _
"Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If resposta = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Confirmation needs at least one product row. Only for an FT is the on-credit amount checked
    ''' against the client's available credit. Example: credit 500, prazo 800 and type FT shows the
    ''' warning, and Yes still goes on. The same numbers with any other type go straight on.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click
        If tabelaProdutos.Rows.Count > 0 Then
            Dim DE_SALDO_RESIDUAL As Double = CDbl(rodapeCreditoClienteDisponivel.Text)
            Dim Valor_a_pagar_geral_AFMC As Double = CDbl(rodapeValorPrazo.Text)

            ' Or evaluates both sides; both are plain comparisons, so nothing extra runs.
            If DE_SALDO_RESIDUAL >= Valor_a_pagar_geral_AFMC Or Not UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
                CONTINUAR_COM_A_VENDA_NOVA()
            Else
                Dim MSG1 As String = "EXCEDEU O LIMITE MÁXIMO DE CRÉDITO PARA ESTE CLIENTE"
                Dim MSG2 As String = "Deseja continuar mesmo assim?"
                Dim MSGTOTAL As String = MSG1 & vbCrLf & MSG2
                If MessageBox.Show(MSGTOTAL, "Controlo de créditos!", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                    CONTINUAR_COM_A_VENDA_NOVA()
                End If

            End If
        Else
            Dim MSGA As String = EU2.Adjectivo & "Não existem produtos no cexto!"
            Dim MSGB As String = "Portanto, a venda não serã confirmada."
            Dim MSGS As String = MSGA & vbCrLf & MSGB
            MessageBox.Show(MSGS, "JALNEVAN/Controlo de integridade",
                MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Opens the agreements form modally with the sale code and the total with tax, then validates
    ''' again once the dialog closes.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO()
        Dim tabela2 As New FrmAcordos()
        tabela2.rodapeCodigoVenda.Text = Me.rodapeCodigoPreFactura.Text
        tabela2.rodapeValorDaVenda.Text = rodapeTotalGeralComImposto.Text
        tabela2.ShowDialog()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' Moduloteste.Codigo_do_momento carries the dialog's answer back. It is set to "Vazio" before
    ''' the dialog, and any other value afterwards means an address was picked. Otherwise a message
    ''' says the address did not change.
    ''' </summary>
    Private Sub EDITAR_ENDERECO_DE_DESCARGA()
        Moduloteste.Codigo_do_momento = "Vazio"
        Moduloteste.String_do_momento = "Vazio"

        Dim escolher_endereco As New FrmEscolherEndereco()
        escolher_endereco.rodapeCodigoEntidade.Text = "Cliente"
        escolher_endereco.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        escolher_endereco.ShowDialog()

        If Not UCase(Moduloteste.Codigo_do_momento) = "VAZIO" And Not UCase(Moduloteste.Codigo_do_momento) = "VAZIO" Then
            Dim endereco_escolhido As EnderecosDeCliente
            Dim enderecos_do_cliente As New EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")
            endereco_escolhido = New EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")
            ' The address is fetched by the code left in Codigo_do_momento, and its XML and
            ' readable text go to the delivery footers.
            endereco_escolhido = enderecos_do_cliente.BUSCAR_UM_ENDERECO_POR_CODIGO(Moduloteste.Codigo_do_momento)
            rodapeEnderecoDeDescargaXML.Text = CStr(endereco_escolhido.EnderecoXML)
            rodapeEnderecoLegivel.Text = endereco_escolhido.EnderecoCompletoCALCULADO
        Else
            MessageBox.Show("O endereço Não foi alterado!", "JALNEVAN/Controlo de integridade",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Compares the second column (index 1) of each product row with the given name, ignoring case.
    ''' It returns True if any row matches and False for an empty table.
    ''' </summary>
    Private Function ESTE_PRODUTO_TA_NO_SEXTO(ByVal Nome_do_Produto50 As String) As Boolean
        Dim total_de_linhas As Integer = tabelaProdutos.Rows.Count
        Dim linha As Integer
        Dim contador As Double = 0
        Dim nome_na_tabela As String

        For linha = 0 To total_de_linhas - 1
            nome_na_tabela = CStr(tabelaProdutos.Rows(linha).Cells(1).Value)
            If UCase(nome_na_tabela) = UCase(Nome_do_Produto50) Then
                contador += 1
            End If
        Next

        Return contador > 0
    End Function

    Private Sub botaoCambiarEndereco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCambiarEndereco.Click
        EDITAR_ENDERECO_DE_DESCARGA()
    End Sub

    Private Sub botaoDescontoGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoDescontoGlobal.Click
        Me.EFECTUAR_DESCONTO()
    End Sub

    ''' <summary>
    ''' Gets the new sale's number from INICIALIZAR_VENDA and adds the products to it. The sale is
    ''' finished only when ADICIONAR_TODOS_PRODUTOS1 returns True; otherwise a message is shown and
    ''' the form stays open.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        Dim Codigo_do_cliente As String = rodapeCodigoCliente.Text
        Dim Nome_do_cliente As String = rodapeNomeCliente.Text
        Dim Telefone_do_cliente As String = rodapeTelefone.Text
        Dim Codigo_da_Entidade As String = rodapeCodigoEntidade.Text

        Dim NUMERO_DA_NOVA_VENDA As String = INICIALIZAR_VENDA(Codigo_do_cliente, Nome_do_cliente, rodapeNIF.Text, Telefone_do_cliente)
        Dim Verificador_de_produtos_todos As Boolean = ADICIONAR_TODOS_PRODUTOS1(NUMERO_DA_NOVA_VENDA)

        If Verificador_de_produtos_todos = True Then
            Me.CONTINUAR_COM_A_VENDA_NOVA1(NUMERO_DA_NOVA_VENDA, Codigo_do_cliente, Nome_do_cliente, rodapeNIF.Text, Telefone_do_cliente, Codigo_da_Entidade)
        Else
            MessageBox.Show("Falha: produtos não adicionados todos produtos!")
        End If
    End Sub

    ''' <summary>
    ''' Comments cannot be added at this stage, so the menu item only shows a warning.
    ''' </summary>
    Private Sub AdicionarComentárioNaFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdicionarComentárioNaFacturaToolStripMenuItem.Click
        Dim MSG1 As String = "Esta ainda é uma encomenda!"

        Dim MSG2 As String = "Só poderá adiconar comentário depois de concluir a emissão"

        Dim MSG3 As String = "da factura, ao pré-visualizar a factura!"

        Dim MSG As String = MSG1 & vbCrLf & MSG2 & vbCrLf & MSG3
        MessageBox.Show(MSG, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

    ''' <summary>
    ''' The change is what was handed over less what is to pay, shown in the document's currency;
    ''' an invoice (FT) leaves all it costs to be paid later.
    ''' </summary>
    Private Sub CALCULA_TROCO()
        ' Labels that are not numeric count as 0. An empty amount handed over therefore gives
        ' negative change, which is shown as zero.
        Dim Entregue As Double = If(IsNumeric(rodapeValorEntregue.Text), CDbl(rodapeValorEntregue.Text), 0)
        Dim Apagar As Double = If(IsNumeric(rodapeTotalGeralaPagar.Text), CDbl(rodapeTotalGeralaPagar.Text), 0)
        Dim ValorTroco As Double = Entregue - Apagar
        If ValorTroco >= 0 Then
            rodapeValorTroco.Text = ValorTroco
            ' The legend converts the change back by dividing by the rate label, which must hold a
            ' non-zero number. Example: handed over 9000, total 8500, rate 850 gives change 500 in
            ' the footer and 500/850, about 0.5882, in the legend, formatted to 4 places.
            legendaTroco.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTroco / rodapeTaxaCambio.Text, True, rodapeCodigoMoeda.Text, 4)
        Else
            rodapeValorTroco.Text = "0"
            legendaTroco.Text = "0.00 " & rodapeCodigoMoeda.Text
        End If
        ' For an FT this overwrites the prazo value set earlier by digitar_valor_da_caixa or the
        ' grid, so it must stay the last step.
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then rodapeValorPrazo.Text = Apagar.ToString
    End Sub

    ''' <summary>
    ''' One payment method fills the footers from its record (an empty choice is "Numerário") and
    ''' takes the cash typed; "Múltiplas Formas" opens the table of methods instead.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()
        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            PanelMultiplosPagamentos.Visible = False
            PanelEsquerdaCaixa.Visible = True
            Dim designacao As String = If(Trim(ComboFormaDePagamento.Text) = "", "Numerário", ComboFormaDePagamento.Text)
            Dim forma As FormasDePagamentoBD = dd1.BUSCAR_UMA_FORMA(designacao)
            rodapeContaFormaPagamento.Text = forma.ContaRelacionada
            rodapeCodigoForma.Text = forma.CodigoAGT
            ' The total is passed as the label's text, together with the record's name, code and
            ' account, to build the payment text.
            rodapeFormasDePagamento.Text = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(forma.Designacao, forma.CodigoAGT, forma.ContaRelacionada, rodapeTotalGeralaPagar.Text).Texto
            ' The typed cash is stored here without the rate; digitar_valor_da_caixa, which runs
            ' when that text changes, multiplies it by the rate.
            rodapeValorEntregue.Text = If(IsNumeric(textoValorCaixa.Text), CDbl(textoValorCaixa.Text), 0)
        Else
            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            ' When the box held text, clearing it raises TextChanged. That runs
            ' digitar_valor_da_caixa with the "Múltiplas" account, sending the total to prazo, and
            ' runs VALIDAR_VENDA. Handed over is therefore reset to 0 afterwards.
            textoValorCaixa.Text = ""
            LISTAR_FORMA_DE_PAGAMENTO()
            rodapeValorEntregue.Text = "0"
        End If
    End Sub

    ' The amounts typed in the table of several methods give what was handed over, by kind.
    Private Sub calcular_total_ENTREGU_MULTIPLAMENTE()
        ' The grid's summary gives the total handed over, the split by cash, bank and credit, and
        ' the payment text. Change and validation are then recomputed from them.
        Dim Pagamentos As FormaDePgmtDaFacturaresumo = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
        rodapeValorEntregue.Text = CStr(Pagamentos.Valor_Total)
        rodapeValorCaixa.Text = CStr(Pagamentos.Valor_Caixa)
        rodapeValorBanco.Text = CStr(Pagamentos.Valor_Banco)
        rodapeValorPrazo.Text = CStr(Pagamentos.Valor_a_prazo)
        rodapeFormasDePagamento.Text = Pagamentos.Texto
        CALCULA_TROCO()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' Finishes the sale made from the order or pro-forma: the sale's footers go to the AGT
    ''' register, which gives the document its number and the four characters of its signature;
    ''' the sale is confirmed with them, the order or pro-forma is marked as made into it and an
    ''' FT's part on credit becomes a debt.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA1(ByVal CodigoVenda50 As String, ByVal CodigoCliente50 As String, ByVal NomeCliente50 As String, ByVal Nif50 As String, ByVal Telefone50 As String, ByVal CodigoEntidade50 As String)
        ' Numero turns any footer that is not numeric into 0, so an empty label gives a zero
        ' amount instead of an error.
        Dim Numero = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        ' Both payment-method properties receive the same footer text. The dates are all taken
        ' from Now at this moment.
        Dim Venda As New Lanrobex.FinalizacaoDeVenda With {
            .CodigoVenda = CodigoVenda50, .CodigoCliente = CodigoCliente50, .NomeCliente = NomeCliente50, .NIF = Nif50, .TelefoneCliente = Telefone50,
            .CodigoTipoDoc = rodapeCodigoTipoDocumento.Text, .CaeAGT = rodapeCAE.Text, .Serie = rodapeCodigoSerie.Text, .Username = EU2.USER_NAME,
            .DataVenda = Now.Date, .DataHoraVenda = Now, .DataDataEntrega = Now,
            .FormasDePagamentoJalnevan = rodapeFormasDePagamento.Text, .FormasDePagamentoAgtXML = rodapeFormasDePagamento.Text,
            .MoedaXML = rodapeMoedaXML.Text, .AcordosXML = rodapeAcordosXML.Text, .OrderReferencesXML50 = "Vazio", .ReferencesXML50 = "Vazio",
            .Dalbenia_NsabiYeto50 = dalbenia.NsabiYamePrivada, .EnderecoDescargaXML = rodapeEnderecoDeDescargaXML.Text, .MoradaDoClienteXML80 = rodapeMoradaDoClienteXML.Text, .LocalDeEntregaDosProdutosJalnevan80 = "Aqui",
            .TotalBrutoSemDescontoComercial = Numero(rodapeTotalGeralSemDesconto.Text), .TotalDescontoComercial = Numero(rodapeTotalGeralDescontoComercial.Text),
            .TotalDescontoFinanceiro = Numero(rodapeTotalGeralDescontoFinanceiro.Text), .TotalIVA = Numero(rodapeTotalGeralIva.Text),
            .TotalBrutoComIVA = Numero(rodapeTotalGeralComImposto.Text), .TotalAdiantamentos = Numero(rodapeValorAdiantado.Text),
            .TotalRetencaoNaFonte = Numero(rodapeTotalRetencaoNaFonte.Text), .TotalPorPagar = Numero(rodapeTotalGeralaPagar.Text),
            .Valortributavel = Numero(rodapeTotalGeralTributavel.Text), .ValorCaixa = Numero(rodapeValorCaixa.Text), .ValorBanco = Numero(rodapeValorBanco.Text),
            .ValorCliente = Numero(rodapeValorPrazo.Text), .ValorEntregue = Numero(rodapeValorEntregue.Text), .CMV = Numero(rodapeTotalGeralCMV.Text),
            .PrazoEmDias = Numero(rodapePrazo.Text), .NumeroPrestacoes = Numero(rodapeNumeroPrestacoes.Text),
            .CodigocaixaGeral = rodapeCodigoCaixa.Text, .CodigocaixaIndividual = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual,
            .CodigoMoeda50 = rodapeCodigoMoeda.Text, .TaxaCambio50 = rodapeTaxaCambio.Text}
        ' The returned signature's document code and four characters are used by the confirmation
        ' and by every step after it.
        Dim Assinatura As Lanrobex.PreAssinatura = REGISTAR_DOCUMENTO_NA_AGT(Venda)
        ' Only a True result marks the source document, records any debt and closes the form. A
        ' failure leaves the form open for another try.
        If ssa.CONFIRMAR_VENDA_ACTUALIZANDO_A2(Venda, Assinatura.Codigo_do_documentoAgt, Assinatura.Quatro_caracteres) Then
            ' An entity name of "ENCOMENDA" or "ENCO", in any case, marks an order; any other name
            ' marks a pro-forma.
            If UCase(rodapeNomeEntidade.Text) = "ENCOMENDA" Or UCase(rodapeNomeEntidade.Text) = "ENCO" Then
                Call New Encomenda444(dalbenia.String_de_Conexao).ACTUALIZAR_EFECTIVACAO(CodigoEntidade50, CodigoVenda50, Assinatura.Codigo_do_documentoAgt)
            Else
                Call New VendaProf555(dalbenia.String_de_Conexao).ACTUALIZAR_EFECTIVACAO(CodigoEntidade50, CodigoVenda50, Assinatura.Codigo_do_documentoAgt)
            End If
            ' An FT's part on credit becomes the client's debt, as the sale screens record it.
            If UCase(Venda.CodigoTipoDoc) = "FT" And Venda.ValorCliente > 0 Then
                ' The debt entry uses the credit part as its amount and is dated today, with a due
                ' date PrazoEmDias later; for example, a prazo of 30 gives a due date thirty days
                ' from today.
                kd.ADICIONAR(Venda.CodigocaixaIndividual, "Venda de mercadoria (Factura nº " & Venda.CodigoVenda & ")", "Venda", Venda.CodigoCliente, Venda.ValorCliente, 0,
                             Venda.PrazoEmDias, Now.Date, Now.Date.AddDays(Venda.PrazoEmDias), Venda.CodigoVenda, Assinatura.Codigo_do_documentoAgt,
                             NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, EU2.USER_NAME, EU2.USER_NAME, Venda.TotalRetencaoNaFonte)
            End If
            ' The message shows the document code from the signature before the form closes.
            MessageBox.Show("Documento emitido: " & Assinatura.Codigo_do_documentoAgt, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("Falha: Não foi possível concluir a venda!", "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
