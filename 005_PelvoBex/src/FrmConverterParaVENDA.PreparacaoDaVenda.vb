' Runs the point-of-sale steps on this form: it colours cart rows by stock, validates the payment
' figures, fills the payment and currency lists, sets up the form on load, shows the customer's
' credit, creates the sale header and writes product lines while reducing stock. The hidden footer
' text boxes (rodape...) hold the shared state between these methods. PINTAR_TABELA_INSERCAO
' writes rodapeTotalSemEstoque and VALIDAR_VENDA reads it, so painting must run first for the
' stock check to be current. INICIALIZAR_VENDA returns the sale code that
' ADICIONAR_UM_PRODUTO_NO_BANCO_DE_DADOS1 receives as Codigo_Venda80. It also writes rodapeData,
' which that method parses as the line date.
Imports Lanrobex
Imports FacturacaoElectronica
Imports PelvoBex.NAVEGANDO
Imports Ionic.Zip
Imports Menatacontroler
Partial Public Class FrmConverterParaVENDA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares each row's column 20 (stock) with column 4 (quantity) and colours the whole row
    ''' green when stock covers the quantity, or red when it does not. Red rows are counted. For
    ''' example, stock 5 and quantity 3 gives green, while stock 2 and quantity 3 gives red and adds
    ''' 1 to the count. An empty grid skips the loop and leaves a count of 0.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        '''''''''''''''''''''''''''''
        Dim RowStyle2 As New Windows.Forms.DataGridViewCellStyle
        Dim totalItems2 As Integer = tabelaProdutos.Rows.Count
        Dim i As Integer
        '''''''''''''''''''''
        Dim totalItensSemEstoque As Integer = 0
        Dim minimaCounter As Integer = 0
        ' With Rows.Count = 0 this is -1, so the For loop runs no iterations.
        Dim maximaCounter As Integer = totalItems2 - 1
        '''''''''''''''''''''''''''''''''''
        For i = minimaCounter To maximaCounter
            ''
            RowStyle2.ForeColor = Color.Black
            ' The back colour of cell 0 is copied to all 21 cells below, so the row background
            ' matches its first cell.
            Dim corOriginal As Color = tabelaProdutos.Rows(i).Cells(0).Style.BackColor
            ' The cell values are converted implicitly to Integer, so decimal quantities are
            ' rounded before the comparison. A value that cannot convert, such as an empty cell,
            ' raises an exception.
            Dim dblQtdeEstoque As Integer = tabelaProdutos.Rows(i).Cells(20).Value
            Dim dblQtdeCEXTO As Integer = tabelaProdutos.Rows(i).Cells(4).Value
            If dblQtdeEstoque >= dblQtdeCEXTO Then
                RowStyle2.ForeColor = Color.Green
            Else
                totalItensSemEstoque += 1
                ''''''''''''''''''''''''''''''''''''''''''''''
                RowStyle2.ForeColor = Color.Red
            End If
            '''''''''''''''''''''''''''
            tabelaProdutos.Rows(i).Cells(0).Style.ForeColor = RowStyle2.ForeColor
            ' Columns 0 to 20 are addressed by index, so the grid must have at least 21 columns.
            tabelaProdutos.Rows(i).Cells(1).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(2).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(3).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(4).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(5).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(6).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(7).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(8).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(9).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(10).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(11).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(12).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(13).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(14).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(15).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(16).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(17).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(18).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(19).Style.ForeColor = RowStyle2.ForeColor
            tabelaProdutos.Rows(i).Cells(20).Style.ForeColor = RowStyle2.ForeColor
            '''
            tabelaProdutos.Rows(i).Cells(0).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(1).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(2).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(3).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(4).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(5).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(6).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(7).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(8).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(9).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(10).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(11).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(12).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(13).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(14).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(15).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(16).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(17).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(18).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(19).Style.BackColor = corOriginal
            tabelaProdutos.Rows(i).Cells(20).Style.BackColor = corOriginal
            ''''
        Next
        ' VALIDAR_VENDA reads this count back from the text box.
        rodapeTotalSemEstoque.Text = totalItensSemEstoque
    End Sub

    ''' <summary>
    ''' Parses the footer values, using 0 for any text that IsNumeric rejects, and checks them in
    ''' order. The discount must not be negative. The amount paid must cover the total, unless the
    ''' document type is FT. There must be at least one item. The stock check runs last and can
    ''' override a passing result, so the confirm button is enabled only when every check passes.
    ''' </summary>
    Private Sub VALIDAR_VENDA()
        Dim EhServico As Boolean = False
        ' Only text equal to "TRUE" in any letter case is converted to Boolean. Any other text
        ' leaves EhServico False, so the stock count is then applied.
        If UCase(rodapeEhParaServico.Text) = "TRUE" Or UCase(rodapeEhParaServico.Text) = "TRUE" Then
            EhServico = rodapeEhParaServico.Text
        End If
        Dim totalSemStock As Integer = 0
        ' For service sales totalSemStock stays 0, so missing stock never blocks them.
        If IsNumeric(rodapeTotalSemEstoque.Text) And EhServico = False Then
            totalSemStock = rodapeTotalSemEstoque.Text
        End If
        ''
        Dim valorEntregue As Double = 0


        ' The amount paid is multiplied by the exchange rate. For example, 50 × 400 gives 20000,
        ' compared below with the total. If either text is not numeric, the value stays 0 and
        ' fails the comparison unless the total is also 0 or the document is FT.
        If IsNumeric(rodapeTaxaCambio.Text) And IsNumeric(rodapeValorEntregue.Text) Then
            valorEntregue = rodapeValorEntregue.Text * rodapeTaxaCambio.Text
        End If
        ''
        Dim valorFinalDestaVenda As Double = 0
        If IsNumeric(rodapeTotalGeralaPagar.Text) Then
            valorFinalDestaVenda = rodapeTotalGeralaPagar.Text
        End If
        Dim descontoFinanceiroTodosItems As Double = 0
        If IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text) Then
            descontoFinanceiroTodosItems = rodapeTotalGeralDescontoFinanceiro.Text
        End If
        ''
        Dim totalDeItems As Integer = 0
        If IsNumeric(rodapeTotalDeItens.Text) Then
            totalDeItems = rodapeTotalDeItens.Text
        End If
        ''
        If descontoFinanceiroTodosItems >= 0 Then
            ' FT documents skip the payment comparison. This matches INICIALIZAR_VENDA, which
            ' disables the payment inputs for FT.
            If valorEntregue >= valorFinalDestaVenda Or UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
                If totalDeItems > 0 Then
                    legendaValidaPagamento.Text = "Correcto!"
                    legendaValidaPagamento.ForeColor = Color.Green
                    legendaValidaPagamento.Visible = True
                    botaoConfirmarSo.Enabled = True
                Else
                    legendaValidaPagamento.Text = "Não existe produtos no cexto!"
                    legendaValidaPagamento.ForeColor = Color.Red
                    legendaValidaPagamento.Visible = True
                    botaoConfirmarSo.Enabled = False
                End If

            Else
                legendaValidaPagamento.Text = "O valor entregue é inferior ao Valor líquido!"
                legendaValidaPagamento.ForeColor = Color.Red
                legendaValidaPagamento.Visible = True
                botaoConfirmarSo.Enabled = False
            End If
        Else
            legendaValidaPagamento.Text = "O valor do desconto informado é negativo!"
            legendaValidaPagamento.ForeColor = Color.Red
            legendaValidaPagamento.Visible = True
            botaoConfirmarSo.Enabled = False
        End If
        ' Runs after the checks above, so a stock shortage replaces even a "Correcto!" message and
        ' disables the confirm button again.
        If totalSemStock > 0 Then
            legendaValidaPagamento.Text = "Existem produtos sem estoque!"
            legendaValidaPagamento.ForeColor = Color.Red
            legendaValidaPagamento.Visible = True
            botaoConfirmarSo.Enabled = False
            '''
            legendaValidaEstoque.Visible = True
            legendaValidaEstoque.Text = "Existem alguns produtos sem estoque!"
            legendaValidaEstoque.ForeColor = Color.Red
        Else
            ' When every product has stock, the stock legend is hidden, although its text and
            ' colour are still reset.
            legendaValidaEstoque.Visible = False
            legendaValidaEstoque.Text = "Todos produtos têm estoque!"
            legendaValidaEstoque.ForeColor = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' Every payment method goes into the combo box, but only methods whose CodigoAGT is not "MF"
    ''' become rows in TabelaPagamentos2, with the third column empty. A final "Múltiplas Formas"
    ''' option is then added to the combo box, and the panel is resized to fit the grid rows.
    ''' </summary>
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        '''''''''''''''''''''''''''''''''''''''''''''
        Dim TodasFormasPagamentosLocal As New List(Of FormasDePagamentoBD)
        TodasFormasPagamentosLocal = fm.LISTAR_TODAS_FORMAS(True)
        '''''''''''''''''''''''''''''''''''''''''''''
        ComboFormaDePagamento.Items.Clear()
        ' Both lists are cleared first, so calling this again does not duplicate entries.
        TabelaPagamentos2.Rows.Clear()
        ''''''
        For Each forma As FormasDePagamentoBD In TodasFormasPagamentosLocal
            ComboFormaDePagamento.Items.Add(forma.Designacao)
            If forma.CodigoAGT <> "MF" Then
                TabelaPagamentos2.Rows.Add(forma.CodigoAGT, forma.Designacao, "", forma.ContaRelacionada)
            End If
        Next
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        TabelaPagamentos2.Dock = DockStyle.Fill
        ''''''
        Dim totalDeLinhhas As Integer = TabelaPagamentos2.Rows.Count
        ''
        Dim Altura As Integer = 16
        Dim PassoPorLinha As Integer = 24
        Dim AlturaPorLinha As Integer = PassoPorLinha * totalDeLinhhas
        ' Panel height is a 16-pixel header plus 24 pixels per grid row plus a 5-pixel margin. For
        ' example, 4 rows give 16 + 96 + 5 = 117.
        Dim ParaDar As Integer = Altura + AlturaPorLinha + 5
        PanelMultiplosPagamentos.Height = ParaDar
    End Sub

    ''' <summary>
    ''' Refills comboMoeda with the currency codes returned by xx1, clearing it first so repeated
    ''' calls do not duplicate entries.
    ''' </summary>
    Private Sub LISTAR_MOEDAS()
        '''''''''''''''''''''''''''''''''''''''''''''
        Dim TodasMoedas1 As New List(Of String)
        TodasMoedas1 = xx1.LISTAR_TODOS_CODIGOS()
        '''''''''''''''''''''''''''''''''''''''''''''
        comboMoeda.Items.Clear()
        ''''''
        For Each Moedas1 As String In TodasMoedas1
            comboMoeda.Items.Add(Moedas1)
        Next
    End Sub

    ''' <summary>
    ''' Shows the footer boxes and grid columns 1, 2, 9 and 11 to 19 only when the test flag is set.
    ''' It sets the form title and document series from rodapeCodigoTipoDocumento, then loads the
    ''' default currency and its current rate.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        '''''''''''''''
        Rodape1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape2.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape3.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape4.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape6.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape7.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape8.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape9.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape10.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape11.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape12.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape13.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape14.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        '''''''''''''
        tabelaProdutos.Columns.Item(1).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        tabelaProdutos.Columns.Item(2).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(9).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(11).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(12).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(13).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(14).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(15).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(16).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(17).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(18).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        tabelaProdutos.Columns.Item(19).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ''''''''''''''''''''''''
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
        ''''''
        ContentorMeusRodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        '''''''''''''
        Dim dataActual As Date = Now.Date.Date
        rodapeData.Text = dataActual
        Dim puxarLeitores As Boolean = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        ' This comparison is case-sensitive, unlike the UCase checks below, so "vd" gets the
        ' invoice-receipt title.
        If rodapeCodigoTipoDocumento.Text = "VD" Then
            Me.Text = "EMISSÃO DE VENDA À DINHEIRO"
        Else
            Me.Text = "EMISSÃO DE FACTURA/RECIBO"
        End If
        If UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
        ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FT")
        Else
            ' Every type other than FT, including VD, uses the FR series.
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
        End If
        comboMoeda.Text = NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NÓS_MOEDAS.TaxaDeCambio

        ' If the rate lookup throws, the exception is swallowed and the rate from NÓS_MOEDAS set
        ' just above stays in place.
        Try
            Dim moe As New Moeda(dalbenia.String_de_Conexao)
            rodapeTaxaCambio.Text = moe.BUSCAR_TAXA_POR_CODIGO(rodapeCodigoMoeda.Text)
        Catch ex As Exception
        End Try
        LISTAR_MOEDAS()
        rodapeCAE.Text = NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
    End Sub

    ''' <summary>
    ''' Loads the customer by code and fills the footer with the credit limit, the current debt and
    ''' the available credit. Available credit is the limit minus the debt. For example, a limit of
    ''' 100000 and a debt of 30000 leave 70000. The result is negative when the debt exceeds the
    ''' limit.
    ''' </summary>
    Private Sub DESCREVER_CLIENTE(ByVal CodigoCliente50 As String)
        Dim cli As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        Dim clienteEncontrado As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        ' The instance created on the line above is replaced by the lookup result.
        clienteEncontrado = cli.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", CodigoCliente50)
        rodapeVolumeCredito.Text = clienteEncontrado.Limite_de_credito
        Dim klpd As New KilapiDado(dalbenia.String_de_Conexao)
        Dim VolumeActual As Double = klpd.QUANTO_DEVE_ESTE_CLIENTE(CodigoCliente50)
        Dim VolumeDisponivel As Double = clienteEncontrado.Limite_de_credito - VolumeActual
        rodapeCreditoActual.Text = VolumeActual
        rodapeCreditoClienteDisponivel.Text = VolumeDisponivel
        legendaNomeDoCliente.Text = clienteEncontrado.Nome_Cliente
        rodapeCodigoCliente.Text = clienteEncontrado.Codigo_Cliente
        rodapeNomeCliente.Text = clienteEncontrado.Nome_Cliente
        '''''
        rodapeNumeroDeCompras.Text = clienteEncontrado.NumeroTotalDeComprasDeProdutos
    End Sub
    ''' <summary>
    ''' Creates the sale header through vvvvv.ADICIONAR_VENDA_INICIALIZADA and returns the code it
    ''' produces. That code must be passed as Codigo_Venda80 when adding products. For FT documents
    ''' it also clears and disables the payment inputs and sets the due period from configuration.
    ''' Other types get a period of "0".
    ''' </summary>
    Private Function INICIALIZAR_VENDA(ByVal CodigoCliente50 As String, ByVal NomeCliente50 As String, ByVal Nif50 As String, ByVal Telefone50 As String) As String
        '''''''''''''''''''
        Dim Codigo_Ano_Economico_Actual As Integer = NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
        Dim CodigoCAIXAactual As String = rodapeCodigoCaixa.Text
        ' Now is read once, so the header and the product lines written later share the same
        ' timestamp.
        Dim dataActual1 As Date = Now
        Dim codigoTipoDocumento1 As String = rodapeCodigoTipoDocumento.Text

        Dim EnderecoXML1 As Object = NÓS_SOMOS.EnderecoXML
        Dim EnderecoXMLIman1 As Object = rodapeEnderecoDeDescargaXML.Text
        Dim InOut1 As String = "Aqui"
        Dim codigoPreFactura1 As String = rodapeCodigoPreFactura.Text
        Dim codigoPreFacturaAGT As String = rodapeCodigoPreFacturaAGT.Text
        Dim CAE20 As String = rodapeCAE.Text
        '
        Dim CODIGO_VENDA As String = "Vazio"
        CODIGO_VENDA = vvvvv.ADICIONAR_VENDA_INICIALIZADA(CodigoCAIXAactual,
                                                         NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, Codigo_Ano_Economico_Actual, CodigoCliente50, NomeCliente50, dataActual1, codigoTipoDocumento1, Nif50, Telefone50, "P", EnderecoXML1, EnderecoXMLIman1, EU2.USER_NAME, EU2.USER_NAME, EU2.NOME_COMPLETO, CAE20, InOut1, codigoPreFactura1, codigoPreFacturaAGT)
        '''
        rodapeData.Text = dataActual1
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            ComboFormaDePagamento.Enabled = False
            textoValorCaixa.Enabled = False
            ComboFormaDePagamento.Text = ""
            textoValorCaixa.Text = ""
            ' Payment methods are recorded as "Vazio" for FT, because no payment is taken at
            ' issue.
            rodapeFormasDePagamento.Text = "Vazio"
        End If
        '''
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            rodapePrazo.Text = NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
        Else
            rodapePrazo.Text = "0"
        End If
        ''''
        Return CODIGO_VENDA
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Function

    ''' <summary>
    ''' Both branches first reduce stock by Quantidade50 and compute the cost (CMV) from the
    ''' returned item details through LoteamentoCALC. A product new to this sale is inserted as a
    ''' full line with ADICIONAR1. A product already in the sale has its existing line found and its
    ''' quantity increased. The return value is always Quantidade50 unchanged.
    ''' </summary>
    Private Function ADICIONAR_UM_PRODUTO_NO_BANCO_DE_DADOS1(ByVal Codigo_Venda80 As String, ByVal Codigo_Produto50 As String, ByVal Nome_do_produto50 As String,
                                              ByVal Quantidade50 As Integer, ByVal TaxaDesc80 As Double, ByVal Desc_pro80 As Double, ByVal Iva_Unitario50 As Double, ByVal Preco_Unitario_sem_imposto50 As Double, ByVal Nome_Unidade80 As String, ByVal IdCatImposto50 As String, ByVal IdImposto50 As String, ByVal NomeImposto50 As String, ByVal IdMitivo50 As String, ByVal NoeMotivo50 As String, ByVal TaxaIva80 As String) As Integer
        ''''''''''''''''
        Dim VerdadeiraVendaBool As Boolean
        VerdadeiraVendaBool = dv.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(Codigo_Venda80, Codigo_Produto50)
        ''''''
        Dim MOTIVO_E_USADO As String
        ' The stock movement reason includes the sale code. For example, sale V001 gives "Na
        ' emissão de uma venda (REF. V001)".
        MOTIVO_E_USADO = "Na emissão de uma venda (REF. " & Codigo_Venda80 & ")"
        If VerdadeiraVendaBool = False Then 'FALSE
            ''''''''''''''''''''''
            '       DEFAULT - ADICIONAR NO BANCO DE DADOS
            '''
            ''''
            Dim produtoStk As LoteamentoCALC
            ''
            Dim li As New List(Of ItemDetalhe)
            ' CMV is taken from the LoteamentoCALC built over the item list that the stock
            ' reduction returns, so it reflects the lots consumed by this quantity.
            Dim CMV As Double = 0
            ''
            li = est.REDUZIR_PRODUTOS_NO_STOCK(Codigo_Produto50, Quantidade50, EU2.USER_NAME, MOTIVO_E_USADO, False, ControlarStoque)
            produtoStk = New LoteamentoCALC(li)
            CMV = produtoStk.CMV
            ''''''
            Dim DATA_ACTUAL2 As Date = rodapeData.Text
            ' The item list li is stored with the line, together with the cost, tax and discount
            ' values passed in.
            dv.ADICIONAR1(Codigo_Venda80, Codigo_Produto50, Nome_do_produto50, Preco_Unitario_sem_imposto50, Quantidade50, CMV, Iva_Unitario50, TaxaIva80, DATA_ACTUAL2, Desc_pro80, Nome_Unidade80, NoeMotivo50, IdMitivo50, 3, IdImposto50, NomeImposto50, IdCatImposto50, li, TaxaDesc80)
        Else
            ''''
            Dim produtoStk As LoteamentoCALC
            ''
            Dim li As New List(Of ItemDetalhe)
            Dim CMV As Double = 0
            ''
            li = est.REDUZIR_PRODUTOS_NO_STOCK(Codigo_Produto50, Quantidade50, EU2.USER_NAME, MOTIVO_E_USADO, False, ControlarStoque)
            produtoStk = New LoteamentoCALC(li)
            CMV = produtoStk.CMV
            ''
            Dim necessidade1AKHONA2 As String
            ' The item code is looked up with Codigo_Venda80, the code of this sale.
            necessidade1AKHONA2 = dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(Codigo_Venda80, Codigo_Produto50)
            ' The quantity, cost and lot details added here come only from this call's stock
            ' reduction, not from the line's earlier totals.
            dv.INCREMENTAR_QUANTIDADE(necessidade1AKHONA2, Codigo_Venda80, Codigo_Produto50, Quantidade50, CMV, li)
        End If
        Return Quantidade50
        ''''''''''''''''
    End Function

End Class
