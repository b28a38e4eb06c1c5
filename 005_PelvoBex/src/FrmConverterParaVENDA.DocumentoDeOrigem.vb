' Loads an existing order or pro-forma into the form's footer and product grid, and writes the
' grid's lines back through per-line inserts. On load, the footer's entity name selects
' DETALHAR_ENCOMENDA or DETALHAR_PROFORMA1. Each loader fetches the document by the footer's
' entity code and fills the footer totals from a summary object. It then rebuilds tabelaProdutos
' from the document's lines and runs the change, painting and currency routines.
' ADICIONAR_TODOS_PRODUTOS1 later reads tabelaProdutos by the column positions the loaders write,
' so the loaders and the save routine must keep the same layout. The footer text boxes and the
' grid are the state these methods share.
Imports Torvalor
Imports Lanrobex

Partial Public Class FrmConverterParaVENDA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the footer and grid from an order. The header and the totals summary are both looked
    ''' up by the footer's entity code, while the lines come from the header's Codigo_Venda.
    ''' </summary>
    Private Sub DETALHAR_ENCOMENDA()
        ' Every lookup below depends on this code, so the footer must hold it before the method
        ' runs.
        Dim CodigoEntidade = rodapeCodigoEntidade.Text

        Dim TotalDescontoFinanceiro22019 As Double
        Dim TotalDescontoComercial22019 As Double
        Dim CodigoMoedaEntidade As String

        Dim novaVenda As New Encomenda444(dalbenia.String_de_Conexao)
        Dim encomendadarepetir As New Encomenda444(dalbenia.String_de_Conexao)
        ' novaVenda ends up holding the object returned by the lookup; the instance created for it
        ' on the line above is replaced.
        novaVenda = encomendadarepetir.BUSCAR_UMA_ENCOMENDA(CodigoEntidade)
        rodapeMoradaDoClienteXML.Text = novaVenda.EnderecoDeDescargaXML

        rodapeEnderecoDeDescargaXML.Text = novaVenda.EnderecoDeDescargaXML
        ' A fixed run of x characters, not derived from the order.
        rodapeEnderecoLegivel.Text = "xxxxxxxxxxxxxxxxxxxxx"
        ' Of the two assignments to rodapeMoradaDoClienteXML, this one runs last, so the field
        ' keeps the client address.
        rodapeMoradaDoClienteXML.Text = novaVenda.MoradaDoClienteXML

        Call DESCREVER_CLIENTE(novaVenda.Codigo_Cliente)

        ' The exchange rate and currency are read from the footer only after DESCREVER_CLIENTE has
        ' run, and both are passed into the summary below. The rate is taken to 4 decimal places.
        Dim TaxaDecambio As Double = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaCambio.Text, 4)
        CodigoMoedaEntidade = rodapeCodigoMoeda.Text

        ' All footer totals below come from this one summary object, which is built from the
        ' connection string, entity code, currency and rate.
        Dim ResumoVenda2019 As New EncoDetalheResumoGeral2444(dalbenia.String_de_Conexao, CodigoEntidade, CodigoMoedaEntidade, TaxaDecambio)
        TotalDescontoFinanceiro22019 = ResumoVenda2019.TotalDescontoFinanceiro

        TotalDescontoComercial22019 = ResumoVenda2019.TotalDescontoComercial + TotalDescontoFinanceiro22019

        rodapeTotalGeralCMV.Text = ResumoVenda2019.TotalCurstoDasExistencias
        rodapeTotalGeralDescontoComercial.Text = ResumoVenda2019.TotalDescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = TotalDescontoFinanceiro22019
        ' In the custom format "#,###.00", '#' suppresses a leading zero. For example, 1234.5
        ' shows as "1,234.50 Kz" (separators follow the current culture), while 0.5 shows as ".50
        ' Kz".
        legendaDescontoGlobal.Text = TotalDescontoFinanceiro22019.ToString("#,###.00 Kz")
        rodapeTotalGeralSemDesconto.Text = ResumoVenda2019.TotalSemDescontos
        rodapeTotalGeralComImposto.Text = ResumoVenda2019.TotalComDescontoComercialComIva
        rodapeAcordosXML.Text = CStr(ResumoVenda2019.AcordosXML)
        rodapeTotalGeralDebitoOuCredito.Text = ResumoVenda2019.ValorDebitoOuCredito
        rodapeTotalGeralComDescontoFinanceiro.Text = ResumoVenda2019.TotalComDescontoFinanceiro
        rodapeValorAdiantado.Text = ResumoVenda2019.ValorAdiantado
        ' The advance label always gets the "Kz" currency argument, whereas the other labels use
        ' the entity's currency code.
        legendaAdiantamento.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.ValorAdiantado, True, "Kz", 4)
        rodapeTotalGeralaPagar.Text = ResumoVenda2019.TotalFinalaPagarAOA
        rodapeTotalGeralaPagarUSD.Text = ResumoVenda2019.TotalFinalaPagarUSD
        rodapeTotalGeralIva.Text = ResumoVenda2019.TotalDoIva
        legendaPrecoTotal.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalSemDescontos, True, CodigoMoedaEntidade, 4)
        legendaDesconto.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalDescontoComercial, True, CodigoMoedaEntidade, 4)
        legendaIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalDoIva, True, CodigoMoedaEntidade, 4)
        rodapeTotalGeralTributavel.Text = ResumoVenda2019.TotalTributavel

        ' UCase makes the match case-insensitive, so "aoa" also picks the AOA total. Any other
        ' code, including an empty one, shows the USD total.
        If UCase(CodigoMoedaEntidade) = "AOA" Then

            legendaPrecoFinal2.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalFinalaPagarAOA, True, CodigoMoedaEntidade, 4)
        Else
            legendaPrecoFinal2.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalFinalaPagarUSD, True, CodigoMoedaEntidade, 4)
        End If


        Dim ListaTodosProdutosDeUmaVenda As New List(Of EncomendaDetalhes444)
        Dim TodosProdutos As New EncomendaDetalhes444(dalbenia.String_de_Conexao)
        ' Replaces the empty list created above with the lines of the order's sale code.
        ListaTodosProdutosDeUmaVenda = TodosProdutos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(novaVenda.Codigo_Venda)



        ''*O*COMECO*O*O*O*O*

        Dim Contador As Integer = 0
        ' Clearing first means that reloading never appends a second copy of the lines.
        tabelaProdutos.Rows.Clear()
        ' Each row is laid out as: 0 line number, 1 item, 2 product, 3 description, 4 quantity, 5
        ' unit price, 6 unit discount, 7 discounted unit price, 8 total without VAT, 9 always 0,
        ' 10 unit VAT, 11 VAT rate, 12 unit, 13 exemption reason, 14 exemption code, 15 warranty, 16 tax
        ' code, 17 tax name, 18 tax category, 19 discount percent, 20 stock.
        For Each LinhaVenda As EncomendaDetalhes444 In ListaTodosProdutosDeUmaVenda
            ' Contador gives each row its 1-based line number, and its final value is the item
            ' count shown in the footer.
            Contador += 1
            Dim CodigoItem As String = LinhaVenda.CodigoItem
            Dim CodigoProduto As String = LinhaVenda.CodigoProduto
            Dim DescritivoProduto As String = LinhaVenda.NomeDoProduto
            ' Column 5 holds the unit price without VAT and column 7 the line total without VAT (as
            ' the pro-forma's rows have them), as formatted AOA text, which the save routine parses
            ' back.
            Dim PUSemIVACMCSemDescontoString As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(LinhaVenda.PU_Sem_Imposto, False, "AOA", 4)
            ' Stays 0.0 for every row; it is what lands in column 9.
            Dim PUSemIVACMCSemDescontoDouble As Double = 0.0
            Dim Quantidade As Integer = LinhaVenda.Quantidade
            Dim IVAUnitarioextraidodoprecoString As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(LinhaVenda.IVA_Unitario, False, "AOA", 4)
            Dim IVAUNitarioextraidoDoPrecoTaxa As Double = LinhaVenda.TaxaDoIva
            Dim DescontoUnitarioSemIVACMVString = Converter.COLOCAR_NO_FORMATO_CLIENTE(LinhaVenda.DescontoUnitario, False, "AOA", 4)
            Dim UnidadeDeMedida As String = LinhaVenda.NomeUnidade
            Dim MotivoIse As String = LinhaVenda.MotivoIse
            Dim MotivoTaxa As String = LinhaVenda.CodigoMotivo
            Dim TempoDaGarantia As String = LinhaVenda.TempoGarantia
            Dim CodigoImposto As String = LinhaVenda.CodigoImposto
            Dim NomeImposto As String = LinhaVenda.NomeImposto
            Dim CodigoCatImposto = LinhaVenda.CodigoCatImposto
            ' Columns 7 and 8 both receive this same formatted PT_sem_IMPOSTO text.
            Dim PUSemIvaComDescontoString = Converter.COLOCAR_NO_FORMATO_CLIENTE(LinhaVenda.PT_sem_IMPOSTO, False, "AOA", 4)
            Dim TotalSemIvaDescontoString = Converter.COLOCAR_NO_FORMATO_CLIENTE(LinhaVenda.PT_sem_IMPOSTO, False, "AOA", 4)
            Dim DesContoPercentual As Double = LinhaVenda.TaxaDesconto
            Dim EstoqueActualDoprduto As Integer = LinhaVenda.EstoqueActual
            '*O*COMECO*O*O*O*O*O

            tabelaProdutos.Rows.Add(Contador, CodigoItem, CodigoProduto, DescritivoProduto, Quantidade, PUSemIVACMCSemDescontoString, DescontoUnitarioSemIVACMVString, PUSemIvaComDescontoString, TotalSemIvaDescontoString, PUSemIVACMCSemDescontoDouble, IVAUnitarioextraidodoprecoString, IVAUNitarioextraidoDoPrecoTaxa, UnidadeDeMedida, MotivoIse, MotivoTaxa, TempoDaGarantia, CodigoImposto, NomeImposto, CodigoCatImposto, DesContoPercentual, EstoqueActualDoprduto)
        Next
        ' Clears the selection so that no row starts selected after the refill.
        tabelaProdutos.ClearSelection()


        ' Integer assigned to Text; with no lines this shows 0.
        rodapeTotalDeItens.Text = Contador

        '''*°*°*°*°*°*°*°*°*°*°*°*°*°CALCULOS E PINTURA°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*
        Call CALCULA_TROCO()
        ' These three run only after the grid and footer hold the loaded values.
        Call PINTAR_TABELA_INSERCAO()
        Call DEFINIR_MOEDA()
        '''*°*°*°*°*°*°*°*°*°*°*°*°*°CALCULOS E PINTURA°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°°*°

    End Sub

    ''' <summary>
    ''' Mirrors DETALHAR_ENCOMENDA for a pro-forma, using the pro-forma header, summary and line
    ''' classes. Its grid cells differ: they hold raw Double values rather than formatted AOA text.
    ''' </summary>
    Private Sub DETALHAR_PROFORMA1()
        Dim CodigoEntidade = rodapeCodigoEntidade.Text

        Dim TotalDescontoFinanceiro22019 As Double
        Dim TotalDescontoComercial22019 As Double
        Dim CodigoMoedaEntidade As String

        Dim novaVenda As New VendaProf555(dalbenia.String_de_Conexao)
        Dim encomendadarepetir As New VendaProf555(dalbenia.String_de_Conexao)
        ' The header is looked up by the footer's entity code. Its Codigo_Venda is used for the
        ' lines further down.
        novaVenda = encomendadarepetir.BUSCAR_UMA_VENDA(CodigoEntidade)
        rodapeMoradaDoClienteXML.Text = novaVenda.EnderecoDeDescargaXML

        rodapeEnderecoDeDescargaXML.Text = novaVenda.EnderecoDeDescargaXML
        rodapeEnderecoLegivel.Text = "xxxxxxxxxxxxxxxxxxxxx"
        rodapeMoradaDoClienteXML.Text = novaVenda.MoradaDoClienteXML

        Call DESCREVER_CLIENTE(novaVenda.Codigo_Cliente)

        ' Taken to 4 decimals from the footer after DESCREVER_CLIENTE has run, then passed with
        ' the currency into the summary.
        Dim TaxaDecambio As Double = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaCambio.Text, 4)
        CodigoMoedaEntidade = rodapeCodigoMoeda.Text

        ' Every footer total below is read from this summary object.
        Dim ResumoVenda2019 As New VendaDetalheProfResumoGeral2(dalbenia.String_de_Conexao, CodigoEntidade, CodigoMoedaEntidade, TaxaDecambio)
        TotalDescontoFinanceiro22019 = ResumoVenda2019.TotalDescontoFinanceiro

        TotalDescontoComercial22019 = ResumoVenda2019.TotalDescontoComercial + TotalDescontoFinanceiro22019

        rodapeTotalGeralCMV.Text = ResumoVenda2019.TotalCurstoDasExistencias
        rodapeTotalGeralDescontoComercial.Text = ResumoVenda2019.TotalDescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = TotalDescontoFinanceiro22019
        ' The same custom format as the order path: 0.5 shows as ".50 Kz".
        legendaDescontoGlobal.Text = TotalDescontoFinanceiro22019.ToString("#,###.00 Kz")
        rodapeTotalGeralSemDesconto.Text = ResumoVenda2019.TotalSemDescontos
        rodapeTotalGeralComImposto.Text = ResumoVenda2019.TotalComDescontoComercialComIva
        rodapeAcordosXML.Text = CStr(ResumoVenda2019.AcordosXML)
        rodapeTotalGeralDebitoOuCredito.Text = ResumoVenda2019.ValorDebitoOuCredito
        rodapeTotalGeralComDescontoFinanceiro.Text = ResumoVenda2019.TotalComDescontoFinanceiro
        rodapeValorAdiantado.Text = ResumoVenda2019.ValorAdiantado
        ' The advance label uses "Kz" whatever the entity currency is.
        legendaAdiantamento.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.ValorAdiantado, True, "Kz", 4)
        rodapeTotalGeralaPagar.Text = ResumoVenda2019.TotalFinalaPagarAOA
        rodapeTotalGeralaPagarUSD.Text = ResumoVenda2019.TotalFinalaPagarUSD
        rodapeTotalGeralIva.Text = ResumoVenda2019.TotalDoIva
        legendaPrecoTotal.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalSemDescontos, True, CodigoMoedaEntidade, 4)
        legendaDesconto.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalDescontoComercial, True, CodigoMoedaEntidade, 4)
        legendaIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalDoIva, True, CodigoMoedaEntidade, 4)
        rodapeTotalGeralTributavel.Text = ResumoVenda2019.TotalTributavel

        ' Case-insensitive; any code other than AOA shows the USD total.
        If UCase(CodigoMoedaEntidade) = "AOA" Then

            legendaPrecoFinal2.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalFinalaPagarAOA, True, CodigoMoedaEntidade, 4)
        Else
            legendaPrecoFinal2.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ResumoVenda2019.TotalFinalaPagarUSD, True, CodigoMoedaEntidade, 4)
        End If


        Dim ListaTodosProdutosDeUmaVenda As New List(Of ProformaDetalhes555)
        Dim TodosProdutos As New ProformaDetalhes555(dalbenia.String_de_Conexao)
        ListaTodosProdutosDeUmaVenda = TodosProdutos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(novaVenda.Codigo_Venda)



        ''*O*COMECO*O*O*O*O*

        Dim Contador As Integer = 0
        ' Cleared before refilling, so reloading does not duplicate lines.
        tabelaProdutos.Rows.Clear()
        For Each LinhaVenda As ProformaDetalhes555 In ListaTodosProdutosDeUmaVenda
            Contador += 1
            Dim CodigoItem As String = LinhaVenda.CodigoItem
            Dim CodigoProduto As String = LinhaVenda.CodigoProduto
            Dim DescritivoProduto As String = LinhaVenda.NomeDoProduto
            ' Stored as a Double, not as formatted text. The save routine turns the cell back into
            ' a number through ToString and '.' removal.
            Dim PUSemIVACMCSemDescontoString As Double = LinhaVenda.PU_Sem_Imposto
            Dim PUSemIVACMCSemDescontoDouble As Double = 0.0
            Dim Quantidade As Integer = LinhaVenda.Quantidade
            Dim IVAUnitarioextraidodoprecoString As Double = LinhaVenda.IVA_Unitario
            Dim IVAUNitarioextraidoDoPrecoTaxa As Double = LinhaVenda.TaxaDoIva
            ' Pro-forma lines always get 0 as their unit discount in column 6, while the line's
            ' discount percent still goes to column 19.
            Dim DescontoUnitarioSemIVACMVString As Double = 0.0
            Dim UnidadeDeMedida As String = LinhaVenda.NomeUnidade
            Dim MotivoIse As String = LinhaVenda.MotivoIse
            Dim MotivoTaxa As String = LinhaVenda.CodigoMotivo
            Dim TempoDaGarantia As String = LinhaVenda.TempoGarantia
            Dim CodigoImposto As String = LinhaVenda.CodigoImposto
            Dim NomeImposto As String = LinhaVenda.NomeImposto
            Dim CodigoCatImposto = LinhaVenda.CodigoCatImposto
            ' Columns 7 and 8 both get PT_sem_IMPOSTO.
            Dim PUSemIvaComDescontoString = LinhaVenda.PT_sem_IMPOSTO
            Dim TotalSemIvaDescontoString = LinhaVenda.PT_sem_IMPOSTO
            Dim DesContoPercentual As Double = LinhaVenda.TaxaDesconto
            Dim EstoqueActualDoprduto As Integer = LinhaVenda.EstoqueActual
            '*O*COMECO*O*O*O*O*O

            tabelaProdutos.Rows.Add(Contador, CodigoItem, CodigoProduto, DescritivoProduto, Quantidade, PUSemIVACMCSemDescontoString, DescontoUnitarioSemIVACMVString, PUSemIvaComDescontoString, TotalSemIvaDescontoString, PUSemIVACMCSemDescontoDouble, IVAUnitarioextraidodoprecoString, IVAUNitarioextraidoDoPrecoTaxa, UnidadeDeMedida, MotivoIse, MotivoTaxa, TempoDaGarantia, CodigoImposto, NomeImposto, CodigoCatImposto, DesContoPercentual, EstoqueActualDoprduto)
        Next
        tabelaProdutos.ClearSelection()


        ' A count of 0 when the pro-forma has no lines.
        rodapeTotalDeItens.Text = Contador

        '''*°*°*°*°*°*°*°*°*°*°*°*°*°CALCULOS E PINTURA°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°
        Call CALCULA_TROCO()
        ' Runs after the grid and footer are filled, in the same order as the order path.
        Call PINTAR_TABELA_INSERCAO()
        Call DEFINIR_MOEDA()
        '''*°*°*°*°*°*°*°*°*°*°*°*°*°CALCULOS E PINTURA°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°*°°*°

    End Sub

    ''' <summary>
    ''' Chooses the loader from the footer entity name, then validates whichever document was
    ''' loaded.
    ''' </summary>
    Private Sub DETALHAR_VENDA_OU_PROFORMA()
        ' Matches "ENCOMENDA" or "ENCO" case-insensitively. Any other name, including an empty
        ' one, is loaded as a pro-forma.
        If UCase(rodapeNomeEntidade.Text) = "ENCOMENDA" Or UCase(rodapeNomeEntidade.Text) = "ENCO" Then
            DETALHAR_ENCOMENDA()
        Else
            DETALHAR_PROFORMA1()
        End If
        ' Runs after either branch, so validation always sees the freshly loaded grid and footer.
        Call VALIDAR_VENDA()

    End Sub

    ''' <summary>
    ''' Saves each grid row under CodigoVenda80 by reading cells 1 to 19 and making one
    ''' ADICIONAR_UM_PRODUTO_NO_BANCO_DE_DADOS1 call per row.
    ''' </summary>
    Private Function ADICIONAR_TODOS_PRODUTOS1(ByVal CodigoVenda80 As String) As Boolean

        Dim NumeroDeLinhasNaListagem As Integer
        ' The row count is read once; the loop and the final comparison both use it.
        NumeroDeLinhasNaListagem = tabelaProdutos.Rows.Count()

        Dim Contador As Integer = 0

        Dim CodigoUM As String
        Dim CodigoDOIS As String
        Dim CodigoTRES As String
        Dim CodigoQUATRO As Integer
        Dim CodigoCINCO As Double
        Dim CodigoSEIS As Double
        Dim CodigoSETE As Double
        Dim CodigoOITO As Double
        Dim CodigoNOVE As Double
        Dim CodigoDEZ As Double
        Dim CodigoONZE As Double
        Dim CodigoDOZE As String
        Dim CodigoTRECE As String
        Dim CodigoCATORZE As String
        Dim CodigoQUINZE As String
        Dim CodigoDEZASSEIS As String
        Dim CodigoDEZASSETE As String
        Dim CodigoDEZOITO As String
        Dim CodigoDEZANOVE As Double
        For index = 0 To NumeroDeLinhasNaListagem - 1
            Contador += 1

            ' Cell 0, the line number, is not read or saved.
            CodigoUM = CStr(tabelaProdutos.Rows(index).Cells(1).Value)
            CodigoDOIS = CStr(tabelaProdutos.Rows(index).Cells(2).Value)
            CodigoTRES = CStr(tabelaProdutos.Rows(index).Cells(3).Value)
            ' Each '.' is stripped before conversion, so text such as "1.234,50" reaches the
            ' conversion as "1234,50", which CDbl parses under the current culture. A cell whose
            ' value is Nothing makes ToString throw, and non-numeric text makes the conversion
            ' throw; either exception ends the loop part-way.
            CodigoQUATRO = CInt(tabelaProdutos.Rows(index).Cells(4).Value.ToString().Replace(".", ""))
            CodigoCINCO = CDbl(tabelaProdutos.Rows(index).Cells(5).Value.ToString().Replace(".", ""))
            CodigoSEIS = CDbl(tabelaProdutos.Rows(index).Cells(6).Value.ToString().Replace(".", ""))
            CodigoSETE = CDbl(tabelaProdutos.Rows(index).Cells(7).Value.ToString().Replace(".", ""))
            CodigoOITO = CDbl(tabelaProdutos.Rows(index).Cells(8).Value.ToString().Replace(".", ""))
            CodigoNOVE = CDbl(tabelaProdutos.Rows(index).Cells(9).Value.ToString().Replace(".", ""))
            CodigoDEZ = CDbl(tabelaProdutos.Rows(index).Cells(10).Value.ToString().Replace(".", ""))
            ' Cells 11 and 19 are converted as they stand, without '.' removal.
            CodigoONZE = CDbl(tabelaProdutos.Rows(index).Cells(11).Value)
            CodigoDOZE = CStr(tabelaProdutos.Rows(index).Cells(12).Value)
            CodigoTRECE = CStr(tabelaProdutos.Rows(index).Cells(13).Value)
            CodigoCATORZE = CStr(tabelaProdutos.Rows(index).Cells(14).Value)
            CodigoQUINZE = CStr(tabelaProdutos.Rows(index).Cells(15).Value)
            CodigoDEZASSEIS = CStr(tabelaProdutos.Rows(index).Cells(16).Value)
            CodigoDEZASSETE = CStr(tabelaProdutos.Rows(index).Cells(17).Value)
            CodigoDEZOITO = CStr(tabelaProdutos.Rows(index).Cells(18).Value)
            CodigoDEZANOVE = CDbl(tabelaProdutos.Rows(index).Cells(19).Value)


            ' The argument order differs from the grid order. The discount percent (cell 19) comes
            ' fourth, and the tax rate (cell 11) goes last as text. Cell 14 carries the exemption
            ' code and cell 16 CodigoImposto. The stock in cell 20 is not saved.
            ADICIONAR_UM_PRODUTO_NO_BANCO_DE_DADOS1(CodigoVenda80, CodigoDOIS, CodigoTRES, CodigoQUATRO, CodigoDEZANOVE, CodigoSEIS, CodigoDEZ, CodigoCINCO, CodigoDOZE, CodigoDEZOITO, CodigoDEZASSEIS, CodigoDEZASSETE, CodigoCATORZE, CodigoTRECE, CStr(CodigoONZE))


        Next

        ' The result depends only on the loop counter, which matches the count read at the start.
        ' It is False only if the grid's row count changes while rows are being saved. The value
        ' the per-row call returns does not affect it.
        If Contador = tabelaProdutos.Rows.Count Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Walks every grid row, picks a foreground colour, and applies it to cells 0 to 9 only.
    ''' ColunasPintarVendas indexes rows.
    ''' </summary>
    Private Function pintar(ByVal CodigoVenda80 As String) As Boolean

        Dim estilo = New DataGridViewCellStyle

        Dim LinhasPintarVendas, ColunasPintarVendas As Integer

        LinhasPintarVendas = tabelaProdutos.Rows.Count()

        Dim Cor As Color = Color.Black
        Dim CorBackgroung As Color


        Dim Condicao As String
        Dim Codicao2 As String
        Dim TaxaIVADecimal As Boolean

        For ColunasPintarVendas = 0 To LinhasPintarVendas - 1
            Cor = Color.Black
            ' Starts from the existing back colour of cell 0. Only foreground colours are written
            ' to the cells below.
            CorBackgroung = tabelaProdutos.Rows(ColunasPintarVendas).Cells(0).Style.BackColor

            ' The status text in cell 8 is compared in upper case: "TP" gives blue, "PP" green,
            ' "NP" red, anything else black.
            Condicao = UCase(tabelaProdutos.Rows(ColunasPintarVendas).Cells(8).Value)
            If Condicao = "TP" Then
                Cor = Color.Blue
            ElseIf Condicao = "PP" Then
                Cor = Color.Green
            ElseIf Condicao = "NP" Then
                Cor = Color.Red
            Else
                Cor = Color.Black
            End If

            ' A tax rate cell whose text begins with "A" marks the row. This check wins over the
            ' code in cell 14, and both override the status colour.
            TaxaIVADecimal = ((Microsoft.VisualBasic.Left(UCase(tabelaProdutos.Rows(ColunasPintarVendas).Cells(11).Value), 1)) = "A")

            ' Example: a row whose cell 8 holds "pp" and whose cell 14 holds "t" ends up orange,
            ' not green, unless cell 11 starts with "A", in which case it is yellow.
            Codicao2 = UCase(tabelaProdutos.Rows(ColunasPintarVendas).Cells(14).Value)

            If TaxaIVADecimal Then
                Cor = Color.Yellow
                CorBackgroung = Color.Black
            ElseIf Codicao2 = "T" Then
                Cor = Color.Orange
                CorBackgroung = Color.WhiteSmoke
            ElseIf Codicao2 = "P" Then
                Cor = Color.Purple
                CorBackgroung = Color.Black
            End If
            ' Cells 10 onward keep whatever colour they already had.
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(0).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(1).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(2).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(3).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(4).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(5).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(6).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(7).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(8).Style.ForeColor = Cor
            tabelaProdutos.Rows(ColunasPintarVendas).Cells(9).Style.ForeColor = Cor
        Next
        Return pintar
    End Function

    ''' <summary>
    ''' Builds a VendasAGT on the shared connection string and returns the pre-signature from
    ''' ADICIONAR_VENDA24 for the given sale data. Any exception passes straight to the caller.
    ''' </summary>
    Private Function REGISTAR_DOCUMENTO_NA_AGT(ByVal DadosDaVendaBD As Lanrobex.FinalizacaoDeVenda) As Lanrobex.PreAssinatura
        Dim VendaAGT As New VendasAGT(dalbenia.String_de_Conexao)
        Return VendaAGT.ADICIONAR_VENDA24(DadosDaVendaBD)
    End Function

    ''' <summary>
    ''' The callers set the document type, the entity ("Encomenda" or "Proforma") and its code in
    ''' the footer before showing the form; loading prepares the screen, lists the payment methods
    ''' and brings in that document's lines; the default payment method is then chosen, as the
    ''' sale screens choose it.
    ''' </summary>
    Private Sub FrmConverterParaVENDA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The environment is prepared and the payment methods are listed before the document is
        ' loaded.
        PREPARAR_AMBIENTE_AO_CARREGAR()
        LISTAR_FORMA_DE_PAGAMENTO()
        ' Reads the footer's entity name and code, which callers must have set beforehand.
        DETALHAR_VENDA_OU_PROFORMA()
        ' The default is set after both the list and the document are loaded, and
        ' SELECCIONAR_FORMA runs only after it, so it sees that default.
        ComboFormaDePagamento.Text = NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        SELECCIONAR_FORMA()
    End Sub
End Class
