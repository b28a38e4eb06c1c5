' Runs the basket and checkout of the sales form, with the footer text boxes (the rodape fields)
' as the store every method reads and writes. On load it prepares the environment, the product
' list, the sale and the payment forms, in that order. Each basket change takes stock out, writes
' or grows a sale line, and then reloads the stored totals into the footers and legends through
' CARREGAR_TODOS_DETALHES_DA_VENDA. Payment choices fill the footer payment fields, and
' VALIDAR_VENDA enables confirmation. Confirming may register the document with AGT, then confirms
' the sale and the client movement, records a due amount for FT, and prints.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Bunifu
Imports System.Timers
Imports Lanrobex
Imports System.Drawing

Partial Public Class FrmQTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finishes the open sale. It reads the footers, optionally registers the document with AGT to
    ''' get its number and four characters, confirms the sale and the client movement, records a due
    ''' amount for FT outside standard mode, and then opens the printout. The numeric footers read
    ''' through implicit conversion (cash, bank, deferred, delivered, CMV, IVA, instalments, term,
    ''' exchange rate, total without discount) must hold numeric text at this point, or the
    ''' conversion throws before anything is saved.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()


        Dim CodigoDaFactura As String = rodapeCodigoFactura.Text
        Dim ValorTotalGeralTributavel As String = rodapeTotalGeralTributavel.Text
        Dim TotalGeralDescontoComercial As String = rodapeTotalGeralDescontoComercial.Text
        Dim Desconto As Double = 0
        ' The financial discount and the advance fall back to 0 when their footers are not
        ' numeric; the other numeric footers get no such check.
        If IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text) Then
            Desconto = rodapeTotalGeralDescontoFinanceiro.Text
        End If
        Dim Adiantamento As Double = 0
        If IsNumeric(rodapeValorAdiantado.Text) Then
            Adiantamento = rodapeValorAdiantado.Text
        End If
        Dim TotalGeralIvaNoRodape As String = rodapeTotalGeralIva.Text

        ' The cash, bank and deferred values are written by calcular_total_ENTREGU_MULTIPLAMENTE
        ' from the grid of several forms; the deferred value becomes the amount of the FT due
        ' record below.
        Dim ValorDePagamento3 As Double = rodapeValorCaixa.Text
        Dim ValorDePagamento2 As Double = rodapeValorBanco.Text
        Dim ValorDePagamento4 As Double = rodapeValorPrazo.Text
        Dim ValoresPagos As Double = ValorDePagamento3 + ValorDePagamento2
        Dim MontanteRecebido3 As Double = rodapeValorEntregue.Text
        Dim ValorDeCmv As Double = rodapeTotalGeralCMV.Text

        Dim IvaAPAgar2 As Double = rodapeTotalGeralIva.Text

        Dim NumeroDePrestacoes As Integer = rodapeNumeroPrestacoes.Text
        Dim PrazoEmDias As Integer = rodapePrazo.Text
        Dim DescontoFinanceiro As Double = 0
        Dim CodigoCaixa28 As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
        Dim MoedaXmlDaFactura As Object = rodapeMoedaXML.Text
        Dim CodigoMoedaDoDocumento As String = rodapeCodigoMoeda.Text
        Dim TaxaCambioDaFacturaActual As Double = rodapeTaxaCambio.Text
        Dim TaxaCambioDaMoedaDeReferencia As Double = TaxaCambioDaFacturaActual
        Dim TotalGeralSemDesconto1 As String = rodapeTotalGeralSemDesconto.Text
        Dim TotalAPagar1 As String = rodapeTotalGeralaPagar.Text
        ' The debit-or-credit footer is passed with a precision of 4. The result goes to AGT as
        ' the credit argument, while TrocoEmKz, fixed at 0, goes as the debit argument.
        Dim Troco As Double = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(rodapeTotalGeralDebitoOuCredito.Text, 4)
        Dim TrocoEmKz As Double = 0
        Dim ValorEDefinidoComoPrecoUnitarioSemImposto As Double = Troco
        ' The footer total without discounts is what AGT receives as the total without discount.
        Dim ValorDePagamento_enviadoParaoBd_ANTES_das_notas_bancarias As Double = rodapeTotalGeralSemDesconto.Text
        Dim CodigoCaixa As String = rodapeCodigoCaixa.Text
        Dim CodigoCliente As String = rodapeCodigoCliente.Text
        Dim Nome_Do_Cliente As String = rodapeApelido.Text
        Dim FormaDePagamento2 As String = rodapeFormasDePagamento.Text
        Dim CodigoDoTipoDeDocumento As String = rodapeCodigoTipoDocumento.Text
        Dim ObservacaoSobreOCliente As String = "Venda de mercadoria (Factura nº " & CodigoDaFactura & ")"
        Dim NifCliente As String = rodapeNIFCli.Text
        Dim TelefoneCliente As String = rodapeTelefoneCliente.Text

        'AGT Modelo 1
        Dim Lista_de_Referencia_as_Facturas_AGT_Canceladas3 As List(Of ReferenciaAoDocumentosAGT) = New List(Of ReferenciaAoDocumentosAGT)
        Dim Referencia_Unica_Documento3 As ReferenciaAoDocumentosAGT = New ReferenciaAoDocumentosAGT()
        ' This "Vazio" text goes to AGT as the order-reference argument. The one assigned to
        ' RazaoDeCancelamento below goes as the references argument, the same texts
        ' VENDA_DO_RODAPE puts in both fields.
        Dim texto_Clausula As Object = "Vazio"

        Dim Lista_de_Referencia_as_Facturas_AGT_Canceladas_Order As List(Of ReferenciasAGT) = New List(Of ReferenciasAGT)
        Dim Referencia_Unica_Documento_Order As ReferenciasAGT = New ReferenciasAGT()
        Lista_de_Referencia_as_Facturas_AGT_Canceladas_Order.Add(Referencia_Unica_Documento_Order)
        Dim RazaoDeCancelamento As Object = "Vazio"

        ' Despite its name, this holds the company's address XML and is passed as the load
        ' address.
        Dim CodigoInternoDaEmpresa As String = CType(NAVEGANDO.NÓS_SOMOS.EnderecoXML, String)
        Dim textoDiz As String = "Aqui"
        ' Without home delivery the discharge address equals the company's load address, as in
        ' VENDA_DO_RODAPE.
        Dim EnderecoAlternativoDoCliente As String = CType(NAVEGANDO.NÓS_SOMOS.EnderecoXML, String)
        Dim MoradaDoCliente As String = rodapeMoradaDoClienteXML.Text

        'Modelo 4
        If selectorEntregaAoDomicilio.Checked = True Then
            ' With home delivery checked, the discharge address comes from its footer, with "Ali"
            ' as the location word, matching what VENDA_DO_RODAPE builds for the confirmation.
            EnderecoAlternativoDoCliente = rodapeEnderecoDeDescargaXML.Text
            textoDiz = "Ali"
        End If
        'FIM AGT DADOS TÉCNICOS

        If rodapeCodigoTipoDocumento.Text = "FT" Then
            ' FT is confirmed without payment, so AGT receives "Vazio" as its payment forms and
            ' the due record gets no financial discount. The instalments and the term are read
            ' again from their footers.
            FormaDePagamento2 = "Vazio"
            NumeroDePrestacoes = rodapeNumeroPrestacoes.Text
            PrazoEmDias = rodapePrazo.Text
            DescontoFinanceiro = 0
        End If


        ' Only the date part of the delivery picker is kept; it is sent to AGT as the delivery
        ' date.
        Dim DataDeEmissaoDestaFactura As Date = textoDataEnvioDaMercadoria.Value.Date

        ' These defaults remain the document code and four characters passed on to confirmation
        ' when AGT registration is skipped. The code is "FR " followed by the current year and
        ' "/0", whatever the document type.
        Dim quatro_caracteres As String = "mnta"
        Dim Codigo_4digitos_ano As String = "FR " & Now.Year & "/0"

        ' Registration runs only outside standard sale mode and when the invoice code is not the
        ' text "0".
        If EhVendaPadrao80 = False And rodapeCodigoFactura.Text <> "0" Then

            ' The argument order maps onto REGISTAR_DOCUMENTO_NA_AGT1 as follows: total without
            ' discount, commercial discount, IVA, debit 0, credit from the debit-or-credit footer,
            ' delivery date, payment forms, currency XML, order references, references, load
            ' address and discharge address.
            Dim RetornoDeRegistarDocumentoNaAGT As PreAssinatura = REGISTAR_DOCUMENTO_NA_AGT1(CodigoDaFactura, CodigoCliente, ValorDePagamento_enviadoParaoBd_ANTES_das_notas_bancarias, CDbl(TotalGeralDescontoComercial), CDbl(TotalGeralIvaNoRodape),
                                                TrocoEmKz, ValorEDefinidoComoPrecoUnitarioSemImposto, DataDeEmissaoDestaFactura,
                                                FormaDePagamento2, MoedaXmlDaFactura, texto_Clausula, RazaoDeCancelamento, CodigoInternoDaEmpresa, EnderecoAlternativoDoCliente)


            ' The code and four characters returned by registration replace the defaults and feed
            ' the confirmation, the client movement and the FT due record.
            quatro_caracteres = RetornoDeRegistarDocumentoNaAGT.Quatro_caracteres
            Codigo_4digitos_ano = RetornoDeRegistarDocumentoNaAGT.Codigo_do_documentoAgt

        End If

        'FIM DO CONTROLE DO SERIE2022

        Dim Pendente As String = "P"
        Dim CAE_recebido As String = rodapeCAE.Text

        ' Confirmation does not use the locals above: VENDA_DO_RODAPE builds a fresh sale from the
        ' footers, so any value that must change has to be changed in its footer.
        Dim resultado_comparacao As Boolean = ssa.CONFIRMAR_VENDA_ACTUALIZANDO_A2(VENDA_DO_RODAPE(), Codigo_4digitos_ano, quatro_caracteres)

        Dim RazaoDeMovimento As String = "Compra de mercadoria (Produtos)"
        ' The flag passed to the client movement is True only when the purchases footer reads 0
        ' (for example "0" gives True and "2" gives False); CInt throws on non-numeric text.
        Dim NaoEhPedidoParaConsignar2 As Boolean = CInt(rodapeNumeroDeCompras.Text) = 0

        Dim clientezinho As Cliente = New Cliente(dalbenia.String_de_Conexao, "Cliente")


        ' The last payment value is passed as 0, together with today's date, the movement type "V"
        ' and the user name.
        Dim ValorDoUltimoPagamento2 As Double = 0
        ' This call runs only when the sale confirmation above returned True. Only the check
        ' below depends on both results.
        Dim resultado_comparacao1 As Boolean = resultado_comparacao AndAlso clientezinho.ACTUALIZAESTATISTICA_e_REGISTAR_MOVIMENTO_DEPOIS_DA_VENDA8888888(CodigoCliente,
                                                  CDbl(TotalAPagar1), ValorDoUltimoPagamento2, Now.Date, NaoEhPedidoParaConsignar2, "V",
                                                  EU2.USER_NAME, CodigoDoTipoDeDocumento, Codigo_4digitos_ano, RazaoDeMovimento)

        ' On any failure the else branch only shows an error, and nothing is printed; the calls
        ' already made are not reversed here.
        If resultado_comparacao = True And resultado_comparacao1 = True Then


            ' The due record is written only for FT outside standard sale mode.
            If UCase(rodapeCodigoTipoDocumento.Text) = "FT" And EhVendaPadrao80 = False Then
                Dim TipoDeDivida1 As String = "Venda"
                Dim Motivo1 As String = "Venda de mercadoria (Factura nº " & CodigoDaFactura & ")"
                Dim data_de_vencimeto1 As Date = Now.Date
                ' The due date is today, and the payment date is that many term days later; with a
                ' term of 30 it falls 30 days after today.
                Dim data_de_pagamento1 As Date = data_de_vencimeto1.AddDays(PrazoEmDias)
                ' The amount is the deferred value from the footer, with financial discount 0, the
                ' current economic year and the user name as creator and editor.
                Dim resultado_comparacao3 As Boolean = kd.ADICIONAR(CodigoCaixa28, Motivo1, TipoDeDivida1, CodigoCliente, ValorDePagamento4, DescontoFinanceiro, PrazoEmDias, data_de_vencimeto1,
                                                                         data_de_pagamento1, CodigoDaFactura, Codigo_4digitos_ano, NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, EU2.USER_NAME, EU2.USER_NAME, 0)

                ' The result of the due record is shown only in test mode; otherwise it is not
                ' reported.
                If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                    If resultado_comparacao3 = True Then
                        MessageBox.Show("A dívida foi registada", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("A dívida não registada", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            End If

            ' A4 paper or any FT document uses the large invoice form. FR uses the FR model setting
            ' and other documents the FT model setting.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA = "A4" Or UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then

                ' The same form instance is reused for every copy, with activity "VD", copy 1 and
                ' the invoice code set before the copies loop.
                Dim NovoAno As New FrmFacturaBig2023

                NovoAno.rodapeActividade.Text = "VD"
                NovoAno.rodapeVia.Text = "1"
                NovoAno.rodapeCodigoFactura.Text = CodigoDaFactura
                If UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
                    NovoAno.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
                Else

                    NovoAno.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                End If

                NovoAno.rodapeCodigoTipoDocumento.Text = rodapeCodigoTipoDocumento.Text

                ' Shows the form modally once per configured copy, numbering each copy from 1.
                ' With 2 copies it shows copy 1 and then copy 2; a setting of 0 or less shows
                ' nothing. A form closed from ShowDialog is only hidden, so it can be shown again
                ' until Dispose.
                Dim fatura_Duplicidade_maximo As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
                Dim contador_faturas As Integer = 0
                While contador_faturas < fatura_Duplicidade_maximo
                    contador_faturas += 1
                    NovoAno.RodapeNumeroDaDuplicidade.Text = contador_faturas
                    NovoAno.ShowDialog()

                End While
                ' After the large printout the form is disposed and the sales screen closes. The
                ' small-format branch below leaves the sales screen open.
                NovoAno.Dispose()
                Me.Close()
            Else
                ' Only non-FT documents on non-A4 paper reach this branch. They print one copy as
                ' type "FR" (activity "VD"), with the configured paper size, the FR model and
                ' letter size 1.
                Dim NUMERO_COPIAS As Integer = 1
                Dim TIPO_DE_DOCUMENTO As String = "VD"
                Dim CODIGO_DA_FACTURA As String = CodigoDaFactura
                Dim TAMANHO_DE_PAPEL As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA
                Dim MODELO_DA_FACTURA As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
                Dim TIPO_DE_DOCUMENTO2 As String = "FR"
                Dim TAMANHO_DA_LETRA As Integer = 1
                ModuloFACTURINHA.CARREGAR_FACTURA(TIPO_DE_DOCUMENTO, TIPO_DE_DOCUMENTO2, CODIGO_DA_FACTURA, NUMERO_COPIAS, TAMANHO_DE_PAPEL, MODELO_DA_FACTURA, TAMANHO_DA_LETRA)

            End If

        Else
            MessageBox.Show("Algumas operações falharam!", "TORVALOR/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    ''' <summary>
    ''' Acts on the first selected cell of the basket. In column 1 (name) it opens the product
    ''' editor and then rebuilds the line with the same quantity, so the line takes the edited
    ''' product data. In column 3 (quantity) it asks for a new quantity and rebuilds the line with
    ''' it. Other columns do nothing. SelectedCells must not be empty, or indexing it throws.
    ''' </summary>
    Private Sub ALTERAR_PRECO_OU_QUANTIDADE()

        Dim linhaSelecionada As Integer = tabelaProdutos.SelectedCells(0).RowIndex
        ' These column indexes choose the action, using the layout set in
        ' CARREGAR_TODOS_DETALHES_DA_VENDA.
        Dim VAlorDoPrmeiroCampoX As Integer = 1
        Dim VAlorDoPrmeiroCampoY As Integer = 3
        Dim VAlorDoPrmeiroCampoZ As Integer = 1
        ' Cells read: 5 is the line code, 1 the name (despite the variable name), 3 the quantity
        ' and 8 the product code.
        Dim NumeroDoDocumeto As String = CType(tabelaProdutos.Rows(linhaSelecionada).Cells(5).Value, String)
        Dim referencia As String = CType(tabelaProdutos.Rows(linhaSelecionada).Cells(1).Value, String)
        Dim quantidade As String = CType(tabelaProdutos.Rows(linhaSelecionada).Cells(3).Value, String)
        Dim idUnico As String = CType(tabelaProdutos.Rows(linhaSelecionada).Cells(8).Value, String)

        If tabelaProdutos.SelectedCells(0).ColumnIndex = VAlorDoPrmeiroCampoX Then

            ' Editing requires the product-management right; without it an error message is shown
            ' and the line is left untouched.
            If EUPOSSO.GERIR_PRODUTO = True Then
                Dim editarItem = New F02ProdutosPro
                editarItem.rodapeCodigoProduto.Text = idUnico
                editarItem.ShowDialog()
                Dim razaoDeCancelamento As String = "Cancelamento da venda nº " & rodapeCodigoFactura.Text & "], pelo utilizador [" & EU2.USER_NAME & "]"
                ' The line is rebuilt only when the EXCLUIR_ITEM1 call reports success. It
                ' receives the product code, the line code, the user, the stock-control flag and a
                ' cancellation text.
                Dim Actualizado As String = CType(ff1.EXCLUIR_ITEM1(idUnico, NumeroDoDocumeto, EU2.USER_NAME, ControlarStoque, razaoDeCancelamento), String)
                If Actualizado = True Then
                    DETALHAR_UM_PRODUTO(idUnico, 1)
                    ' The old quantity text is converted implicitly to the Integer parameter, so
                    ' "2" re-adds 2 units at the product's current data.
                    ADICIONAR_PRODUTO_NoO_BANCO(idUnico, referencia, quantidade)
                    CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
                    ' After the rebuild the financial discount footer is reset to "0", and the
                    ' payment footers are recomputed against the new total.
                    rodapeTotalGeralDescontoFinanceiro.Text = "0"
                    SELECCIONAR_FORMA()
                Else
                    Dim mensagem As String = "Não foi possível actualiar os dados!" & vbNewLine & "Por favor, tente novamente"
                    MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                Dim mensagem As String = "Está tentando editar o produto!" & vbNewLine & "Mas, notamaos que não tem permissão para tal."
                MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        ElseIf tabelaProdutos.SelectedCells(0).ColumnIndex = VAlorDoPrmeiroCampoY Then

            ' Cancelling the input box returns an empty string, which is not numeric, so nothing
            ' happens.
            Dim PrecoDaFomra As String = InputBox("DIGITE A QUANTIDADE:", "Alterando a quantidade:")
            If IsNumeric(PrecoDaFomra) Then
                ' The available stock counts the line's current quantity back in, because that
                ' quantity returns to stock before the line is rebuilt. With 5 in stock and 3 on
                ' the line, up to 8 can be requested.
                Dim estoqEactual As Integer = CInt(CInt(rodapeEstoqueDisponivel.Text) + CDbl(quantidade))
                ' CType rounds the text to the nearest whole number, so "2.6" becomes 3 and "2.5"
                ' becomes 2.
                Dim quantidade_solicitada As Integer = CType(PrecoDaFomra, Integer)
                ' Like ADICIONAR_PRODUTO_NO_CESTO, this check requires a
                ' quantity above zero.
                If quantidade_solicitada > 0 Then

                    If estoqEactual >= quantidade_solicitada Then
                        Dim razaoDeCancelamento As String = "Cancelamento da venda nº " & rodapeCodigoFactura.Text & "], pelo utilizador [" & EU2.USER_NAME & "]"
                        Dim Actualizado As String = CType(ff1.EXCLUIR_ITEM1(idUnico, NumeroDoDocumeto, EU2.USER_NAME, ControlarStoque, razaoDeCancelamento), String)

                        If Actualizado = True Then
                            ' Here the line is re-added and reloaded before the product is
                            ' detailed again, so the footers end up holding this product.
                            ADICIONAR_PRODUTO_NoO_BANCO(idUnico, referencia, quantidade_solicitada)
                            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
                            DETALHAR_UM_PRODUTO(idUnico, 1)
                            rodapeTotalGeralDescontoFinanceiro.Text = "0"
                            SELECCIONAR_FORMA()
                        Else
                            Dim mensagem As String = "Não foi possível actualiar os dados!" & vbNewLine & "Por favor, tente novamente"
                            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If

                    Else

                        ' The message shows the computed figure, including the line's current
                        ' quantity.
                        Dim mensagem As String = "Não existe stock para a quantidade pretendida!"
                        Dim dois_linhas As String = "Stock actual: " & estoqEactual
                        Dim mensagem1 As String = mensagem & vbNewLine & dois_linhas
                        MessageBox.Show(mensagem1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    Dim mensagem As String = "O o valor dever positivo! Não existe preço negativo para produtos."
                    MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds a product to the basket after four checks in turn: a product name or a search code
    ''' longer than one character with a found product, a non-empty quantity box, a quantity above
    ''' zero, and enough available stock. The checks read TextBox1, while the amount added is the
    ''' Quantidade50 argument.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NO_CESTO(ByVal Quantidade50 As Integer)

        ' Both stock footers must hold whole-number text, or the implicit conversion throws.
        Dim QuantidadeEmEstoque As Integer = rodapeEstoque.Text
        Dim estoqEactual As Integer = rodapeEstoqueDisponivel.Text
        ' Despite its name, this holds the product description, which becomes the line's name.
        Dim NomeDaEmpresa As String = textoDescricaoProduto.Text
        ' A code search needs at least two characters: "7" is not enough, "78" is. "Vazio" marks a
        ' product that was not found.
        If (comboProduto.Text <> "" Or textoPesquisaPorCodigo.Text.Length > 1) And rodapeCodigoProduto.Text <> "Vazio" Then

            If TextBox1.Text <> "" Then

                ' The box text is compared as a number, so non-numeric text throws here.
                If TextBox1.Text > 0 Then

                    ' Equal stock passes: 3 available allows 3 units.
                    If estoqEactual >= Quantidade50 Then
                        ADICIONAR_PRODUTO_NoO_BANCO(rodapeCodigoProduto.Text, NomeDaEmpresa, Quantidade50)
                        ' After adding, the product is detailed again so the stock shown reflects
                        ' the reduction, and the financial discount footer is reset.
                        DETALHAR_UM_PRODUTO(rodapeCodigoProduto.Text, 1)
                        rodapeTotalGeralDescontoFinanceiro.Text = "0"

                    Else

                        Dim mensagem As String = "Não existe stock para a quantidade solicitada!"
                        MessageBox.Show(mensagem, "Renletec Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    MessageBox.Show("A quantidade deve ser maior que zero!")
                End If


            Else
                MessageBox.Show("Por favor informe a quantidade!")

            End If

        Else
            MessageBox.Show("Por favor informe o nome do produto!")

        End If
    End Sub

    ''' <summary>
    ''' Acts on the first selected cell of the basket. Column 6 removes the line; column 7, the
    ''' "Lotes" column, does nothing here.
    ''' </summary>
    Private Sub EXCLUIR_OU_VER_LOTEAMENTO()
        Dim linhaSelecionada As Integer = tabelaProdutos.SelectedCells(0).RowIndex
        Dim VAlorDoPrmeiroCampoX As Integer = 6
        Dim VAlorDoPrmeiroCampoY As Integer = 7
        Dim VAlorDoPrmeiroCampoZ As Integer = 1
        If tabelaProdutos.SelectedCells(0).ColumnIndex = VAlorDoPrmeiroCampoX Then
            ' Names are shifted here: referencia holds the line code (cell 5), quantidade the name
            ' (cell 1) and preco the quantity (cell 3).
            Dim referencia As String = CType(tabelaProdutos.Rows(linhaSelecionada).Cells(5).Value, String)
            Dim quantidade As String = CType(tabelaProdutos.Rows(linhaSelecionada).Cells(1).Value, String)
            Dim preco As String = CType(tabelaProdutos.Rows(linhaSelecionada).Cells(3).Value, String)
            Dim idUnico As String = CType(tabelaProdutos.Rows(linhaSelecionada).Cells(8).Value, String)
            Dim razaoDeCancelamento As String = "Cancelamento da venda nº " & rodapeCodigoFactura.Text & "], pelo utilizador [" & EU2.USER_NAME & "]"
            ' The line code goes as the second argument, as in ALTERAR_PRECO_OU_QUANTIDADE.
            Dim Actualizado As String = CType(ff1.EXCLUIR_ITEM1(idUnico, referencia, EU2.USER_NAME, ControlarStoque, razaoDeCancelamento), String)
            If Actualizado = True Then
                Dim mensagem As String = "Um item foi excluído do Cesto!"
                MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After a removal the basket and totals are reloaded, and the payment footers are
                ' recomputed.
                CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
                SELECCIONAR_FORMA()
            Else
                Dim mensagem As String = "Não foi possível excluir este item!" & vbNewLine & "Por favor, tente novamente"
                MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If


        ElseIf tabelaProdutos.SelectedCells(0).ColumnIndex = VAlorDoPrmeiroCampoY Then

        End If
    End Sub

    ''' <summary>
    ''' Sets the payment footers from the combo. With one form it shows the cash panel, fills the
    ''' footers from that form and takes the delivered value from the cash box. With "Múltiplas
    ''' Formas" it shows the grid panel, marks the footers "Múltiplas" and relists the forms. The
    ''' exact text "Múltiplas Formas" is the item LISTAR_FORMA_DE_PAGAMENTO appends.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()


        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            PanelMultiplosPagamentos.Visible = False
            PanelEsquerdaCaixa.Visible = True
            Dim forma As FormasDePagamentoBD = New FormasDePagamentoBD(dalbenia.String_de_Conexao)
            Dim designacao As String = ComboFormaDePagamento.Text
            ' An empty or single-space choice falls back to "Numerário".
            If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then
                designacao = "Numerário"
            End If
            ' The form looked up by its designation replaces the object created above; its
            ' designation, account and AGT code go to the footers.
            forma = dd1.BUSCAR_UMA_FORMA(designacao)
            rodapeFormasDePagamento.Text = forma.Designacao
            rodapeContaFormaPagamento.Text = forma.ContaRelacionada
            rodapeCodigoForma.Text = forma.CodigoAGT
            Dim objecto_do_resumo As FormaDePgmtDaFacturaresumo = New FormaDePgmtDaFacturaresumo()
            ' The summary built from the form and the amount to pay replaces the designation just
            ' written, so the payment-forms footer ends as that summary text.
            objecto_do_resumo = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(forma.Designacao, forma.CodigoAGT, forma.ContaRelacionada, rodapeTotalGeralaPagar.Text)
            rodapeFormasDePagamento.Text = objecto_do_resumo.Texto
            Dim novoValor As Double = 0
            ' Non-numeric cash text gives a delivered value of 0; for example, "abc" gives 0.
            If IsNumeric(textoValorCaixa.Text) Then
                novoValor = textoValorCaixa.Text
            End If
            rodapeValorEntregue.Text = novoValor
        Else
            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            ' Switching to several forms clears the cash box and rebuilds the grid, so amounts
            ' typed there earlier are lost and the delivered value starts at "0".
            textoValorCaixa.Text = ""
            LISTAR_FORMA_DE_PAGAMENTO()
            rodapeValorEntregue.Text = "0"

        End If

    End Sub
    ''' <summary>
    ''' Lists the forms, applies the configured default, recomputes the payment footers, and then
    ''' decides the visibility of the payment and currency controls. It runs last on load, so its
    ''' visibility settings replace those made in Form2_Load.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()

        ' The combo must be filled before the default text is set and SELECCIONAR_FORMA reads it.
        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        TabelaPagamentos2.Dock = DockStyle.Fill
        SELECCIONAR_FORMA()

        'Multi_Moedas
        Dim NaoEhUnForma As Boolean = dd1.UNIFORMA_DE_PAGAMENTO() = False
        Dim NaoEhUnMoeda As Boolean = xx1.EH_SISTEMA_UNIMOEDA() = False

        ' The payment-form combo and its label show only when the flag is True and the document is
        ' not FT; the currency combo depends only on its own flag.
        ComboFormaDePagamento.Visible = NaoEhUnForma And rodapeCodigoTipoDocumento.Text <> "FT"
        Label16.Visible = NaoEhUnForma And rodapeCodigoTipoDocumento.Text <> "FT"
        comboMoeda.Visible = NaoEhUnMoeda
        Label3.Visible = NaoEhUnMoeda
        ' The side panel hides only when neither flag is True.
        PanelEsquerdaPagamentoeMoedas.Visible = NaoEhUnForma Or NaoEhUnMoeda

    End Sub
    ''' <summary>
    ''' Turns the amounts in the grid of several forms into the delivered, cash, bank and deferred
    ''' footers and the payment-forms text, then recomputes the change and revalidates. The footers
    ''' must be written first, because VALIDAR_VENDA reads the delivered value from them.
    ''' </summary>
    Private Sub calcular_total_ENTREGU_MULTIPLAMENTE()
        Dim ObjectoDosPagamentos As FormaDePgmtDaFacturaresumo = New FormaDePgmtDaFacturaresumo()
        ObjectoDosPagamentos = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
        rodapeValorEntregue.Text = CType(ObjectoDosPagamentos.Valor_Total, String)
        rodapeValorCaixa.Text = CType(ObjectoDosPagamentos.Valor_Caixa, String)
        rodapeValorBanco.Text = CType(ObjectoDosPagamentos.Valor_Banco, String)
        rodapeValorPrazo.Text = CType(ObjectoDosPagamentos.Valor_a_prazo, String)
        rodapeFormasDePagamento.Text = ObjectoDosPagamentos.Texto
        CALCULA_TROCO()
        VALIDAR_VENDA()

    End Sub

    ''' <summary>
    ''' Load order matters: the register code is set before INICIALIZAR_VENDA passes it to a new
    ''' sale, the environment sets the CAE and the currency before the sale is opened, and payments
    ''' come last because SELECCIONAR_FORMA reads the loaded total.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The sales-chief flag is the right to manage products, read on every load.
        rodapeEhChefeDeVendas.Text = CStr(EUPOSSO.GERIR_PRODUTO)
        ' The stock text and the stock alert hide when the module code is "PS", in any letter
        ' case.
        textoStockExistente.Visible = UCase(rodapeCodigoModulo.Text) <> "PS"
        textoAlertaStck.Visible = UCase(rodapeCodigoModulo.Text) <> "PS"
        ' The footer must read as a Boolean (for example "True", "False" or a number), or CBool
        ' throws.
        EhVendaPadrao80 = CBool(rodapeEhVendaPadrao.Text)

        ' Standard sale mode shows the cash box and the product combo in white on black, with its
        ' legend.
        If EhVendaPadrao80 = True Then
            textoValorCaixa.BackColor = System.Drawing.Color.Black
            textoValorCaixa.ForeColor = System.Drawing.Color.White

            comboProduto.BackColor = System.Drawing.Color.Black
            comboProduto.ForeColor = System.Drawing.Color.White
            legendaModoVendaPadrao.Visible = True
        End If

        ' Only "ESQUERDO" or "ESQUERDA", in any case, docks the panel on the left; any other value
        ' docks it on the right.
        Dim LadoDoPainel As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.LADO_DO_PAINEL_NA_TELA_DE_VENDAS)

        If LadoDoPainel = "ESQUERDO" Or LadoDoPainel = "ESQUERDA" Then
            ContentorEsquerda.Dock = DockStyle.Left
        Else
            ContentorEsquerda.Dock = DockStyle.Right
        End If

        ' FT hides the payment-form combo and the cash box with their labels; PREPARAR_PAGAMENTOS
        ' later sets the combo's visibility again.
        Dim NaoEhUnsaForma As Boolean = rodapeCodigoTipoDocumento.Text <> "FT"
        ComboFormaDePagamento.Visible = NaoEhUnsaForma
        Label16.Visible = NaoEhUnsaForma

        textoValorCaixa.Visible = NaoEhUnsaForma
        Label17.Visible = NaoEhUnsaForma

        ' The setting chooses whether the basket's columns size to their displayed cells or keep
        ' fixed widths.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        PREPARAR_AMBIENTE_AO_CARREGAR()
        LISTAR_PRODUTOS_NO_BOMBO_BOX()
        INICIALIZAR_VENDA()
        PREPARAR_PAGAMENTOS()

    End Sub

    ''' <summary>
    ''' Each tick flips the minimum-stock indicator, so it blinks while DETALHAR_UM_PRODUTO keeps
    ''' the timer on.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If indicadorMinimo.Visible = True Then
            indicadorMinimo.Visible = False
        Else
            indicadorMinimo.Visible = True
        End If

    End Sub

#Region "A VENDA NO CESTO"

    ''' <summary>
    ''' Footers of the test mode, the date, the title, the series of the document type, the
    ''' currency and the company's activity.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        Dim EmTeste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Only visibility changes: the footers still hold the sale's data in both modes.
        For Each Rodape As Control In {Rodape1, Rodape2, Rodape3, Rodape4, Rodape5, Rodape6, Rodape7, ContentorMeusRodape}
            Rodape.Visible = EmTeste
        Next
        rodapeData.Text = Now.Date
        Me.Text = If(UCase(rodapeCodigoTipoDocumento.Text) = "VD", "EMISSÃO DE VENDA À DINHEIRO", "EMISSÃO DE FACTURA/RECIBO")
        ' FT keeps its own series; every other type takes the FR series.
        Dim Tipo As String = If(UCase(rodapeCodigoTipoDocumento.Text) = "FT", "FT", "FR")
        ' The series is looked up locally for the type chosen above, through the connection
        ' string.
        rodapeCodigoSerie.Text = Lanrobex.Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Tipo)
        ' Currency code and exchange rate start from the global currency, before INICIALIZAR_VENDA
        ' loads the totals that use them.
        comboMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
        ' The currency combo is cleared and refilled with every listed code.
        comboMoeda.Items.Clear()
        For Each CodigoMoeda As String In xx1.LISTAR_TODOS_CODIGOS()
            comboMoeda.Items.Add(CodigoMoeda)
        Next
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
    End Sub

    Private Sub LISTAR_PRODUTOS_NO_BOMBO_BOX()
        comboProduto.Items.Clear()
        ' Names go both into the items and into the autocomplete source of the product combo.
        For Each Nome As String In pp.LISTAR_TODOS_NOMES_DOS_PRODUTOS(False)
            comboProduto.Items.Add(Nome)
            comboProduto.AutoCompleteCustomSource.Add(Nome)
        Next
    End Sub

    ''' <summary>
    ''' With no open sale a new one is opened for the client in the footer (the invoice "Novo",
    ''' "Vazio" or empty); an open sale is loaded.
    ''' </summary>
    Private Sub INICIALIZAR_VENDA()
        Dim Aberta As String = UCase(rodapeCodigoDaVendaAberta.Text)
        Dim Factura As String = UCase(rodapeCodigoFactura.Text)
        ' An empty client code becomes "0" before the client is looked up and passed on.
        If rodapeCodigoCliente.Text = "" Then rodapeCodigoCliente.Text = "0"
        BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)
        rodapeDataUltmoDocumento.Text = Now.Date
        ' For example, an empty open sale with invoice "Novo" opens a new sale, and an open sale
        ' "123" is loaded. An empty open sale with invoice "45" matches neither branch, so sale 45
        ' is loaded as it stands.
        If (Aberta = "VAZIO" Or Aberta = "") And (Factura = "NOVO" Or Factura = "VAZIO" Or Factura = "") Then
            ' The new sale starts with status "P", the company address as load address, the
            ' discharge footer, the location "Aqui", the CAE and the pre-sale codes. The returned
            ' code becomes the invoice footer.
            rodapeCodigoFactura.Text = vvvvv.ADICIONAR_VENDA_INICIALIZADA(rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual,
                        NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, rodapeCodigoCliente.Text, rodapeApelido.Text, Now, rodapeCodigoTipoDocumento.Text,
                        rodapeNIFCli.Text, rodapeTelefoneCliente.Text, "P", NAVEGANDO.NÓS_SOMOS.EnderecoXML, rodapeEnderecoDeDescargaXML.Text,
                        EU2.USER_NAME, EU2.USER_NAME, EU2.NOME_COMPLETO, rodapeCAE.Text, "Aqui", rodapeCodigoPreVenda.Text, rodapeCodigoPreVendaAGT.Text)
        ElseIf Not (Aberta = "VAZIO" Or Aberta = "") Then
            rodapeCodigoFactura.Text = rodapeCodigoDaVendaAberta.Text
        End If
        ' FT is confirmed without payment and carries the due period.
        Dim EhFT As Boolean = UCase(rodapeCodigoTipoDocumento.Text) = "FT"
        ComboFormaDePagamento.Enabled = Not EhFT
        textoValorCaixa.Enabled = Not EhFT
        ' The term is the configured due time for FT and "0" otherwise; CONTINUAR_COM_A_VENDA_NOVA
        ' adds it in days to the due date.
        rodapePrazo.Text = If(EhFT, NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura, "0")
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    ''' <summary>
    ''' The sale's lines in the basket and its totals in the footers and the legends, in the sale's
    ''' currency.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(ByVal Codigo_Venda50 As String)
        ' Totals are computed in the footer currency. A rate that is non-numeric or zero becomes
        ' 1, so the legend divisions below never divide by zero.
        Dim Moeda As String = rodapeCodigoMoeda.Text
        Dim Cambio As Double = If(IsNumeric(rodapeTaxaCambio.Text) AndAlso CDbl(rodapeTaxaCambio.Text) <> 0, CDbl(rodapeTaxaCambio.Text), 1)
        Dim Totais As New Lanrobex.VendaDetalheResumoGeral2(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Codigo_Venda50, Moeda, Cambio)
        rodapeTotalGeralCMV.Text = Totais.TotalCurstoDasExistencias
        rodapeTotalGeralSemDesconto.Text = Totais.TotalSemDescontos
        rodapeTotalGeralDescontoComercial.Text = Totais.TotalDescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = Totais.TotalDescontoFinanceiro
        rodapeTotalGeralIva.Text = Totais.TotalDoIva
        rodapeTotalGeralComImposto.Text = Totais.TotalComDescontoComercialComIva
        rodapeTotalGeralComDescontoFinanceiro.Text = Totais.TotalComDescontoFinanceiro
        rodapeTotalGeralTributavel.Text = Totais.TotalTributavel
        rodapeTotalGeralDebitoOuCredito.Text = Totais.ValorDebitoOuCredito
        rodapeValorAdiantado.Text = Totais.ValorAdiantado
        rodapeTotalGeralaPagar.Text = Totais.TotalFinalaPagarAOA
        rodapeTotalGeralaPagarUSD.Text = Totais.TotalFinalaPagarUSD
        ' A null or empty agreements value is stored as "Vazio".
        rodapeAcordosXML.Text = If(IsDBNull(Totais.AcordosXML) OrElse CStr(Totais.AcordosXML) = "", "Vazio", CStr(Totais.AcordosXML))
        rodapeTotalDeItens.Text = Totais.Lista_de_Itens.Count

        ' Legends use the client format with the currency code and a precision of 4.
        Dim NoFormato = Function(Valor As Double) Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Valor, True, Moeda, 4)
        ' Amounts are divided by the rate for display: a total of 10000 at rate 500 shows 20. The
        ' USD final total is shown as returned, without division.
        legendaPrecoTotal.Text = NoFormato(Totais.TotalSemDescontos / Cambio)
        legendaDesconto.Text = NoFormato(Totais.TotalDescontoComercial / Cambio)
        legendaIVA.Text = NoFormato(Totais.TotalDoIva / Cambio)
        legendaDescontoGlobal.Text = NoFormato(Totais.TotalDescontoFinanceiro / Cambio)
        legendaAdiantamento.Text = NoFormato(Totais.ValorAdiantado / Cambio)
        legendaPrecoFinal2.Text = NoFormato(Totais.TotalFinalaPagarUSD)

        ' Columns: 1 name, 3 quantity, 5 line code, 8 product code.
        tabelaProdutos.Rows.Clear()
        ' Column 0 numbers the rows from 1. Prices show two decimals with group separators. Column
        ' 6 is left empty, and column 7 holds the "Lotes" text that EXCLUIR_OU_VER_LOTEAMENTO
        ' checks.
        For Each Item As Lanrobex.VendaDetalheResumo00 In Totais.Lista_de_Itens
            tabelaProdutos.Rows.Add(tabelaProdutos.Rows.Count + 1, Item.Nome_Prod, Item.Preco_Unitario_Com_imposto.ToString("#,##0.00"), Item.Qtd,
                                    Item.Total_com_imposto.ToString("#,##0.00"), Item.Codigo_Item, Nothing, "Lotes", Item.CodigoProduto)
        Next
        ' The grid starts with no selection, so the cell handlers act only after a user click.
        tabelaProdutos.ClearSelection()
    End Sub

    ''' <summary>
    ''' Loads a product found by its code (1), bar code (2) or manual code (3) into the footers,
    ''' with its stock; a stock at or under the minimum blinks the alert.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO(ByVal Codigo_do_Produto_Informado50 As String, ByVal Tipo_1Codigo_2Barcode_3ManualCode50 As Integer)
        ' The configured limit flag goes to every lookup.
        Dim Limite As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim Produto As Lanrobex.Produto
        ' Type 2 searches by bar code, type 3 by manual code, and any other value, 1 included, by
        ' product code.
        If Tipo_1Codigo_2Barcode_3ManualCode50 = 2 Then
            Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_DE_BARRAS(Codigo_do_Produto_Informado50, Limite)
        ElseIf Tipo_1Codigo_2Barcode_3ManualCode50 = 3 Then
            Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_MANUAL(Codigo_do_Produto_Informado50, Limite)
        Else
            Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto_Informado50, Limite)
        End If
        ' A product without a code counts as not found. The code footer becomes "Vazio", which
        ' callers check, and the other footers keep the previous product's values.
        If String.IsNullOrEmpty(Produto.CodigoProduto) Then
            rodapeCodigoProduto.Text = "Vazio"
            textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
            Exit Sub
        End If
        textoDescricaoProduto.Text = Produto.Designacao
        rodapeCodigoProduto.Text = Produto.CodigoProduto
        rodapePrecoSemDescontoSemImposto.Text = Produto.Preco_de_Venda_sem_Desconto_Sem_Imposto
        rodapeDescontodeUmProduto.Text = Produto.Desconto_Comercial_de_Promocao
        rodapeTaxaDesconto.Text = Produto.TaxaDesconto_de_Promocao
        rodapePrecoComDescontoSemIVA.Text = Produto.Preco_de_Venda_com_Desconto_Sem_Imposto
        rodapeTaxaDoIVA.Text = Produto.Taxa_do_IVA
        rodapeIVA.Text = Produto.Imposto_de_Consumo
        rodapePrecoComDescontoComIVA.Text = Produto.Preco_de_Venda_Com_Desconto_Com_Imposto
        textoPrecoUnitarioVisulizacao.Text = Produto.Preco_de_Venda_Com_Desconto_Com_Imposto.ToString("#,##0.00")
        rodapeValeIva.Text = Produto.Vale_IVA
        rodapeCodigoMotivo.Text = Produto.CodigoMotivo
        rodapeMotivo.Text = Produto.Nome_motivo
        rodapeUnidade.Text = Produto.Nome_Unidade
        rodapeTempodeGarantia.Text = Produto.TempoDeGarantia
        rodapeCodigoImposto.Text = Produto.CodigoDoImpostoAGT
        rodapeNomeImposto.Text = Produto.NomeDoImposto
        rodapeCodigoCategoriaImposto.Text = Produto.CodigoCategoriaImposto

        ' Stock is read fresh for the product, and both the stock and the available stock footers
        ' get that figure.
        Dim Stock As Integer = New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Produto.CodigoProduto)
        rodapeEstoque.Text = Stock
        rodapeEstoqueMinimo.Text = Produto.StockMinimo
        rodapeEstoqueDisponivel.Text = Stock
        textoStockExistente.Text = Stock & " " & Produto.Nome_Unidade
        ' At or under the minimum the timer blinks the indicator: stock 5 with minimum 5 blinks,
        ' stock 6 does not. Above it the timer stops and the indicator hides.
        Timer1.Enabled = Stock <= Produto.StockMinimo
        indicadorMinimo.Visible = Stock <= Produto.StockMinimo
    End Sub

    ''' <summary>
    ''' Takes the quantity of the product out of stock and puts it in the basket at its price (the
    ''' callers check the stock): a new line, or more on the product's line.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NoO_BANCO(ByVal Codigo_Produto50 As String, ByVal Nome_do_produto50 As String, ByVal Quantidade50 As Integer)
        ' The footers read below must hold this product: a change of quantity comes here with
        ' another one loaded.
        DETALHAR_UM_PRODUTO(Codigo_Produto50, 1)
        Dim Venda As String = rodapeCodigoFactura.Text
        Dim Motivo As String = "Na emissão de uma venda (REF. " & Venda & ")"
        ' Stock is reduced first. The returned lots give the cost of goods sold (CMV) and are
        ' stored with the line.
        Dim Lotes As List(Of Lanrobex.ItemDetalhe) = est.REDUZIR_PRODUTOS_NO_STOCK(Codigo_Produto50, Quantidade50, EU2.USER_NAME, Motivo, False, ControlarStoque)
        Dim CMV As Double = New Lanrobex.LoteamentoCALC(Lotes).CMV
        ' A product already in the basket gets its line's quantity increased; otherwise a new line
        ' is written from the footers just loaded.
        If dv.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(Venda, Codigo_Produto50) Then
            dv.INCREMENTAR_QUANTIDADE(dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(Venda, Codigo_Produto50), Venda, Codigo_Produto50, Quantidade50, CMV, Lotes)
        Else
            Dim Preco As Double = rodapePrecoSemDescontoSemImposto.Text
            ' The rate applies only when the product carries IVA; otherwise the tax is 0.
            Dim Taxa As Double = If(CBool(rodapeValeIva.Text), CDbl(rodapeTaxaDoIVA.Text), 0)
            Dim Desconto As Double = rodapeDescontodeUmProduto.Text
            ' The unit tax is the discounted price times the rate: price 1000, discount 100 and
            ' rate 14 give (1000 − 100) × 14 / 100 = 126.
            dv.ADICIONAR1(Venda, Codigo_Produto50, Nome_do_produto50, Preco, Quantidade50, CMV, (Preco - Desconto) * Taxa / 100, Taxa, Now.Date, Desconto,
                          rodapeUnidade.Text, rodapeMotivo.Text, rodapeCodigoMotivo.Text, rodapeTempodeGarantia.Text, rodapeCodigoImposto.Text,
                          rodapeNomeImposto.Text, rodapeCodigoCategoriaImposto.Text, Lotes, rodapeTaxaDesconto.Text)
        End If
        ' Reloading refreshes the basket grid and every total footer after the change.
        CARREGAR_TODOS_DETALHES_DA_VENDA(Venda)
    End Sub

    ' The reader's code ends with Enter: the product of that bar code goes in the basket, one unit.
    Private Sub ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        ' The reader's text is searched as a bar code.
        DETALHAR_UM_PRODUTO(TextBox8.Text, 2)
        ' AndAlso reads the stock only for a found product, and at least one unit must be
        ' available. A code that is not found shows no message here; the description shows the
        ' not-found text.
        If rodapeCodigoProduto.Text <> "Vazio" AndAlso CDbl(rodapeEstoqueDisponivel.Text) >= 1 Then
            ADICIONAR_PRODUTO_NoO_BANCO(rodapeCodigoProduto.Text, textoDescricaoProduto.Text, 1)
        ElseIf rodapeCodigoProduto.Text <> "Vazio" Then
            MessageBox.Show("Não existe stock para a quantidade solicitada!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The box is cleared for the next scan, and the payment footers are recomputed in every
        ' case.
        TextBox8.Text = ""
        SELECCIONAR_FORMA()
    End Sub

    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Items.Clear()
        TabelaPagamentos2.Rows.Clear()
        ' Each form listed from the True argument fills the combo.
        For Each Forma As Lanrobex.FormasDePagamentoBD In fm.LISTAR_TODAS_FORMAS(True)
            ComboFormaDePagamento.Items.Add(Forma.Designacao)
            ' "MF" is offered in the combo but gets no row in the table of several forms.
            If Forma.CodigoAGT <> "MF" Then TabelaPagamentos2.Rows.Add(Forma.CodigoAGT, Forma.Designacao, "", Forma.ContaRelacionada)
        Next
        ' This item is the exact text SELECCIONAR_FORMA checks to switch to several forms.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        ' The panel height fits the grid: 4 rows give 16 + 24 × 4 + 5 = 117.
        PanelMultiplosPagamentos.Height = 16 + 24 * TabelaPagamentos2.Rows.Count + 5
    End Sub

    ''' <summary>
    ''' The confirmation stays off until the discount is not negative, what was handed over covers
    ''' what is to pay (an FT is paid later) and the basket holds a product.
    ''' </summary>
    Private Sub VALIDAR_VENDA()
        ' Non-numeric footers count as 0.
        Dim Entregue As Double = If(IsNumeric(rodapeValorEntregue.Text), CDbl(rodapeValorEntregue.Text), 0)
        Dim APagar As Double = If(IsNumeric(rodapeTotalGeralaPagar.Text), CDbl(rodapeTotalGeralaPagar.Text), 0)
        Dim Desconto As Double = If(IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text), CDbl(rodapeTotalGeralDescontoFinanceiro.Text), 0)
        Dim Mensagem As String = "Correcto!"
        ' Only the first failing check is reported: a negative discount, then delivered below the
        ' amount to pay (skipped for FT), then an empty basket. For example, 4000 delivered
        ' against 5000 on a non-FT document gives the shortfall message.
        If Desconto < 0 Then
            Mensagem = "O valor do desconto informado é negativo!"
        ElseIf Entregue < APagar And UCase(rodapeCodigoTipoDocumento.Text) <> "FT" Then
            Mensagem = "O valor entregue é inferior ao Valor líquido!"
        ElseIf tabelaProdutos.Rows.Count = 0 Then
            Mensagem = "Não existe produtos no cexto!"
        End If
        legendaValidaPagamento.Text = Mensagem
        legendaValidaPagamento.ForeColor = If(Mensagem = "Correcto!", Color.Green, Color.Red)
        legendaValidaPagamento.Visible = True
        ' The button depends on the exact text "Correcto!", so changing that message also changes
        ' when confirmation is possible.
        botaoConfirmarSo.Enabled = Mensagem = "Correcto!"
    End Sub

    ''' <summary>The sale as its footers hold it, for the AGT register and the confirmation.</summary>
    Private Function VENDA_DO_RODAPE() As Lanrobex.FinalizacaoDeVenda
        ' Every numeric field passes through this helper, so non-numeric footer text becomes 0
        ' instead of throwing.
        Dim Numero = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        ' Home delivery switches the discharge address to its footer and the location to "Ali";
        ' otherwise both stay on the company address and "Aqui".
        Dim Entrega As Boolean = selectorEntregaAoDomicilio.Checked
        ' FT gets "Vazio" as its payment forms, while the AGT payment XML keeps the footer text.
        ' The total with commercial discount and the credit both come from the debit-or-credit
        ' footer. The exchange rate is passed as the footer text.
        Return New Lanrobex.FinalizacaoDeVenda With {
            .CodigoVenda = rodapeCodigoFactura.Text, .CodigoCliente = rodapeCodigoCliente.Text, .NomeCliente = rodapeApelido.Text,
            .NIF = rodapeNIFCli.Text, .TelefoneCliente = rodapeTelefoneCliente.Text, .CodigoTipoDoc = rodapeCodigoTipoDocumento.Text,
            .CaeAGT = rodapeCAE.Text, .Serie = rodapeCodigoSerie.Text, .Username = EU2.USER_NAME, .DataVenda = Now.Date, .DataHoraVenda = Now,
            .DataDataEntrega = textoDataEnvioDaMercadoria.Value.Date, .EnderecoCargaXML = NAVEGANDO.NÓS_SOMOS.EnderecoXML,
            .EnderecoDescargaXML = If(Entrega, rodapeEnderecoDeDescargaXML.Text, NAVEGANDO.NÓS_SOMOS.EnderecoXML),
            .LocalDeEntregaDosProdutosJalnevan80 = If(Entrega, "Ali", "Aqui"), .MoradaDoClienteXML80 = rodapeMoradaDoClienteXML.Text,
            .FormasDePagamentoJalnevan = If(UCase(rodapeCodigoTipoDocumento.Text) = "FT", "Vazio", rodapeFormasDePagamento.Text),
            .FormasDePagamentoAgtXML = rodapeFormasDePagamento.Text, .MoedaXML = rodapeMoedaXML.Text, .AcordosXML = rodapeAcordosXML.Text,
            .OrderReferencesXML50 = "Vazio", .ReferencesXML50 = "Vazio", .Dalbenia_NsabiYeto50 = VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada,
            .TotalBrutoSemDescontoComercial = Numero(rodapeTotalGeralSemDesconto.Text), .TotalDescontoComercial = Numero(rodapeTotalGeralDescontoComercial.Text),
            .TotalBrutoComDescontoComercial = Numero(rodapeTotalGeralDebitoOuCredito.Text),
            .TotalDescontoFinanceiro = Numero(rodapeTotalGeralDescontoFinanceiro.Text), .TotalIVA = Numero(rodapeTotalGeralIva.Text),
            .TotalBrutoComIVA = Numero(rodapeTotalGeralComImposto.Text), .TotalAdiantamentos = Numero(rodapeValorAdiantado.Text),
            .TotalPorPagar = Numero(rodapeTotalGeralaPagar.Text), .Valortributavel = Numero(rodapeTotalGeralTributavel.Text),
            .Credito = Numero(rodapeTotalGeralDebitoOuCredito.Text), .ValorCaixa = Numero(rodapeValorCaixa.Text), .ValorBanco = Numero(rodapeValorBanco.Text),
            .ValorCliente = Numero(rodapeValorPrazo.Text), .ValorEntregue = Numero(rodapeValorEntregue.Text), .CMV = Numero(rodapeTotalGeralCMV.Text),
            .PrazoEmDias = Numero(rodapePrazo.Text), .NumeroPrestacoes = Numero(rodapeNumeroPrestacoes.Text), .CodigocaixaGeral = rodapeCodigoCaixa.Text,
            .CodigocaixaIndividual = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, .CodigoMoeda50 = rodapeCodigoMoeda.Text, .TaxaCambio50 = rodapeTaxaCambio.Text}
    End Function

    ''' <summary>
    ''' Registers the sale with AGT (numbered and signed) with the totals, payment forms, currency,
    ''' references and addresses given; the rest comes from the footers.
    ''' </summary>
    Private Function REGISTAR_DOCUMENTO_NA_AGT1(ByVal Codigo_da_Venda50 As String, ByVal Codigo_Cli80 As String,
                                                ByVal TotalSemDesconto50 As Double, ByVal TotalDesconto50 As Double,
                                                ByVal TotalImposto80 As Double, ByVal Valor_Debito80 As Double, ByVal Valor_Credito80 As Double,
                                                ByVal Data_Envio50 As Date, Formas_de_Pagamento_SML_SIGENATICA50 As String, ByVal MoedaXML50 As Object, ByVal Order_referenceXML50 As Object, ByVal ReferencesXML50 As Object,
                                                ByVal EnderecoDeCarga80 As Object, ByVal EnderecoDeDescargaCliente80 As Object) As Lanrobex.PreAssinatura
        ' Starts from the footer sale, so the arguments below win over the footers. The debit
        ' value is set only here.
        Dim Venda As Lanrobex.FinalizacaoDeVenda = VENDA_DO_RODAPE()
        Venda.CodigoVenda = Codigo_da_Venda50 : Venda.CodigoCliente = Codigo_Cli80
        Venda.TotalBrutoSemDescontoComercial = TotalSemDesconto50 : Venda.TotalDescontoComercial = TotalDesconto50 : Venda.TotalIVA = TotalImposto80
        Venda.Debito = Valor_Debito80 : Venda.Credito = Valor_Credito80 : Venda.DataDataEntrega = Data_Envio50
        Venda.FormasDePagamentoAgtXML = Formas_de_Pagamento_SML_SIGENATICA50 : Venda.MoedaXML = MoedaXML50
        Venda.OrderReferencesXML50 = Order_referenceXML50 : Venda.ReferencesXML50 = ReferencesXML50
        Venda.EnderecoCargaXML = EnderecoDeCarga80 : Venda.EnderecoDescargaXML = EnderecoDeDescargaCliente80
        ' The caller reads Quatro_caracteres and Codigo_do_documentoAgt from the returned object.
        Return gggg.ADICIONAR_VENDA24(Venda)
    End Function

#End Region

End Class
