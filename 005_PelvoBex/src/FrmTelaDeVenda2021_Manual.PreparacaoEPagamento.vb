' Prepares the manual sale form and works out what the customer pays. On load it sets up the
' test-only footer fields and the document series, reopens any sale whose code is in
' rodapeCodigoDaVendaAberta along with its client and credit figures, then fills the payment
' methods and selects the default one. The footer text boxes hold the shared state: FAZER_DESCONTO
' writes rodapeTotalFinal, SELECCIONAR_FORMA or calcular_total_ENTREGU_MULTIPLAMENTE write
' rodapeValorEntregue, CALCULA_TROCO derives the change from both, and VALIDAR_VENDA reads them to
' enable botaoConfirmarSo. Amounts travel as text and are converted to Double at each step.
Imports TouchlessLib
Imports Lanrobex
Imports System
Imports System.IO.Ports

Partial Public Class FrmTelaDeVenda2021_Manual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one client by code from the "Cliente" table and fills the client footer fields,
    ''' including the credit figures that depend on how much the client already owes.
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_Cliente50 As String)

        Dim Nome_da_Tabela As String = "Cliente"
        '// ******************************************************************************
        '// DECLARAR VARIAVEIS
        '// ******************************************************************************
        Dim OBJECTO_Cliente As Cliente = New Cliente(dalbenia.String_de_Conexao, Nome_da_Tabela)
        Dim OBJECTO_Cliente_CARREGADO As Cliente = New Cliente(dalbenia.String_de_Conexao, Nome_da_Tabela)
        ' The loaded client returned by the lookup is the object every footer field below reads
        ' from.
        OBJECTO_Cliente_CARREGADO = OBJECTO_Cliente.BUSCAR_UM_CLIENTE_POR_CODIGO(Nome_da_Tabela, Codigo_do_Cliente50)
        rodapeCodigoCliente.Text = OBJECTO_Cliente_CARREGADO.Codigo_Cliente
        rodapeApelido.Text = OBJECTO_Cliente_CARREGADO.Nome_Cliente
        rodapeApelido.Text = OBJECTO_Cliente_CARREGADO.Nome_Cliente
        ' ---buscar e calcular o débito actual---
        Dim Total_Dividas_Deste_Cliente As Double = vv.QUANTO_DEVE_ESTE_CLIENTE(OBJECTO_Cliente_CARREGADO.Codigo_Cliente)
        ' Available credit is the credit limit minus current debt, for example a limit of 50000
        ' and a debt of 12000 give 38000. Nothing clamps it, so a debt above the limit shows as a
        ' negative value.
        Dim Total_Crédito_Disponivel_Deste_Cliente As Double = OBJECTO_Cliente_CARREGADO.Limite_de_credito - Total_Dividas_Deste_Cliente
        RodapeEnderecoCliente.Text = OBJECTO_Cliente_CARREGADO.MoradaDoClienteXML
        rodapeCreditoActual.Text = Total_Dividas_Deste_Cliente
        rodapeVolumeCredito.Text = OBJECTO_Cliente_CARREGADO.Limite_de_credito
        rodapeCreditoClienteDisponivel.Text = Total_Crédito_Disponivel_Deste_Cliente

        rodapeNIFCli.Text = OBJECTO_Cliente_CARREGADO.Contribuinte
        '//===============================================================================


        rodapeTelefoneCliente.Text = OBJECTO_Cliente_CARREGADO.Telefones_Todos
    End Sub


    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(Codigo_Venda50 As String)

    End Sub
    ''' <summary>
    ''' Reopens a pending sale when the footer holds its code, then sets the series and number
    ''' fields according to test mode.
    ''' </summary>
    Private Sub INICIALIZAR_VENDA()

        'DECLARAR VARIÁVEIS
        Dim Codigo_Da_Venda_Aberta As String

        'SE NÃO ENCONTRAR NENHUMA VENDA EM ABERTO, NÃO CARREGAR NADA
        If UCase(rodapeCodigoDaVendaAberta.Text) = "VAZIO" Or UCase(rodapeCodigoDaVendaAberta.Text) = "" Then
        Else
            '       ==============================================================================
            '          DAQUI VAI-SE RECUPERAR A VENDA EM ABERTO
            '          ========================================
            Dim OBJECTO_VENDA_AQUI_CARREGADO As New Lanrobex.Venda(dalbenia.String_de_Conexao)

            ' CARREGAR OS ELEMENTOS DA VENDA EM ABERTO
            ' ========================================
            OBJECTO_VENDA_AQUI_CARREGADO = nn.BUSCAR_UMA_VENDA_DE_MERCADORIA23(rodapeCodigoDaVendaAberta.Text)

            ' The code is kept from the footer field rather than from the loaded sale, and that
            ' code is passed on to load the sale's details.
            Codigo_Da_Venda_Aberta = rodapeCodigoDaVendaAberta.Text

            ' BUSCAR DETALHES DE VENDA
            ' =========================
            rodapeCodigoFactura.Text = OBJECTO_VENDA_AQUI_CARREGADO.Codigo_Venda
            ' BUSCAR O CLIENTE ASSOCIADO A ESTA VENDA
            ' =======================================
            BUSCAR_E_TETALHAR_CLIENTE(OBJECTO_VENDA_AQUI_CARREGADO.Codigo_Cliente)

            ' BUSCAR INFORMAÇÕES AGORA SOBRE A VENDA EM ABERTO
            ' --------------------------------------------------
            CARREGAR_TODOS_DETALHES_DA_VENDA(Codigo_Da_Venda_Aberta)
        End If

        ' In test mode the series and number fields are prefilled with fixed values. Otherwise
        ' they are cleared and left for the user to fill in.
        If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            textoSerie.Text = "2222"
            textoNumeracao.Text = "5"
        Else
            textoSerie.Text = ""
            textoNumeracao.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows the diagnostic footer panels and grid columns 5 and 7 only in test mode, picks the
    ''' series for the document type currently in the combo, and copies the till and CAE codes into
    ''' the footer.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()

        ' DECLARAR VARIAVEIS
        Dim ESTAMOS_EM_TESTE As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape2.Visible = ESTAMOS_EM_TESTE
        Rodape5.Visible = ESTAMOS_EM_TESTE
        Rodape5.Visible = ESTAMOS_EM_TESTE
        Rodape6.Visible = ESTAMOS_EM_TESTE
        Rodape7.Visible = ESTAMOS_EM_TESTE

        Dim DATA_ACTUAL As Date = DateAndTime.Now.Date.Date
        tabelaProdutos.Columns(5).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        tabelaProdutos.Columns(7).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Depends on comboCodigoTipoDocumento already holding a value. Any value other than the
        ' three known codes falls back to the "FR" series.
        SELECCIONAR_SERIE_SIGE(comboCodigoTipoDocumento.Text)
        rodapeCodigoCaixa.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeCAE.Text = NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE

    End Sub

    ''' <summary>
    ''' The comparison ignores case, so "fr", "Fr" and "FR" all fetch the "FR" series. Unknown or
    ''' empty codes also get "FR" from the final branch.
    ''' </summary>
    Private Sub SELECCIONAR_SERIE_SIGE(Codigo_Tipo_Doc50 As String)
        If UCase(Codigo_Tipo_Doc50) = "FR" Then
            rodapeSerieSIge.Text = Seriedor.BUSCAR_SERIE_MANUAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
        ElseIf UCase(Codigo_Tipo_Doc50) = "FT" Then
            rodapeSerieSIge.Text = Seriedor.BUSCAR_SERIE_MANUAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FT")
        ElseIf UCase(Codigo_Tipo_Doc50) = "VD" Then
            rodapeSerieSIge.Text = Seriedor.BUSCAR_SERIE_MANUAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "VD")
        Else
            rodapeSerieSIge.Text = Seriedor.BUSCAR_SERIE_MANUAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
        End If
    End Sub

    ''' <summary>
    ''' Load order matters: the environment and series come first, then the open sale with its
    ''' client, and payments last. SELECCIONAR_FORMA copies whatever rodapeTotalFinal holds at that
    ''' point into the delivered amount.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ----------------------------------------------
        ' SOBRE O UI COM TABELA PARA PAGAMENTOS
        ' ----------------------------------------------
        Dim LADO_DO_PAINEL As String = UCase(NÓS_GOSTAMOS.DE_VENDAS.Lado_do_painel)

        ' When this display setting is on, grid columns size themselves to the visible cells.
        ' Otherwise column widths stay fixed.
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else : tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

        rodapeCodigoCaixa.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa
        PREPARAR_AMBIENTE_AO_CARREGAR()
        INICIALIZAR_VENDA()
        PREPARAR_PAGAMENTOS()

    End Sub

    ''' <summary>
    ''' The combo list must be built before the default method name is set and SELECCIONAR_FORMA
    ''' resolves it into codes and footer values.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()

        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        TabelaPagamentos2.Dock = DockStyle.Fill
        SELECCIONAR_FORMA()

    End Sub


    ''' <summary>
    ''' Enables confirmation only when all four checks pass, taken in this order: the discount is
    ''' not negative, the delivered amount covers the total, a client is chosen, and the grid has
    ''' rows. The first check that fails sets the red message and disables botaoConfirmarSo.
    ''' </summary>
    Private Sub VALIDAR_VENDA()
        '   //-------------------------------------------------------------
        '   //   VALIDAR PAGAMENTO
        '   //   BUSCAR UM PAGAMENTO QUE SATISFAÇA OS SEGUINTE PREDICADOS
        '   //      SE NÃO TIVER NENHUM PAGAMENTO, MOSTRA MENSAGEM
        '   //      TAMBEM CONFIRAR O ZABO
        '   //------------------------------------------------------------
        Dim Valor_entregue_Torvalor As Double = rodapeValorEntregue.Text
        ' Relies on rodapeValorEntregue and rodapeTotalFinal holding numeric text, as
        ' SELECCIONAR_FORMA, calcular_total_ENTREGU_MULTIPLAMENTE and FAZER_DESCONTO write them. A
        ' non-numeric value makes the implicit conversion throw.
        Dim valor_a_pagar_torvalor As Double = rodapeTotalFinal.Text
        Dim valor_de_Zabo_Torvalor As Double = 0
        ' A non-numeric discount field counts as zero, so it passes the first check.
        If IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text) Then valor_de_Zabo_Torvalor = rodapeTotalGeralDescontoFinanceiro.Text
        Dim Designacao_do_Apelido_torvalor As String = UCase(rodapeApelido.Text)
        Dim quantidade_de_itens_carregada_no_cexto As Integer = tabelaProdutos.Rows.Count

        '   //====================================================================
        '   //  PERMITIR OU NÃO VENDER
        '   //--------------------------------------------------------------------
        If valor_de_Zabo_Torvalor >= 0 Then

            ' For example, 6000 delivered against a total of 6500 fails here with the "inferior"
            ' message, while 6500 or more passes on to the client check.
            If Valor_entregue_Torvalor >= valor_a_pagar_torvalor Then

                ' "VAZIO" is the client name the footer holds when no client has been loaded, so
                ' an empty name is not rejected here.
                If Designacao_do_Apelido_torvalor <> "VAZIO" Then

                    If quantidade_de_itens_carregada_no_cexto > 0 Then

                        legendaValidaPagamento.Text = "Correcto!"
                        legendaValidaPagamento.ForeColor = System.Drawing.Color.Green
                        legendaValidaPagamento.Visible = False
                        botaoConfirmarSo.Enabled = True
                    Else

                        legendaValidaPagamento.Text = "Não existe produtos no cexto!"
                        legendaValidaPagamento.ForeColor = System.Drawing.Color.Red
                        legendaValidaPagamento.Visible = True
                        botaoConfirmarSo.Enabled = False
                    End If

                Else

                    legendaValidaPagamento.Text = "O Cliente não foi seleccionado!"
                    legendaValidaPagamento.ForeColor = System.Drawing.Color.Red
                    legendaValidaPagamento.Visible = True
                    botaoConfirmarSo.Enabled = False

                End If

            Else
                legendaValidaPagamento.Text = "O valor entregue é inferior ao Valor líquido!"
                legendaValidaPagamento.ForeColor = System.Drawing.Color.Red
                legendaValidaPagamento.Visible = True
                botaoConfirmarSo.Enabled = False
            End If

        Else
            legendaValidaPagamento.Text = "O valor do desconto informado é negativo!"
            legendaValidaPagamento.ForeColor = System.Drawing.Color.Red
            legendaValidaPagamento.Visible = True
            botaoConfirmarSo.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Applies the financial discount to the VAT-inclusive total, subtracts the client's advance,
    ''' writes the result to rodapeTotalFinal, then recomputes the change.
    ''' </summary>
    Private Sub FAZER_DESCONTO()

        Dim Valor_Do_Zabo_Aplicado As Double = 0
        ' Dots are removed before conversion, so "1.500" is read as 1500. A non-numeric entry
        ' leaves the discount at zero.
        If IsNumeric(textoDesconto.Text) = True Then Valor_Do_Zabo_Aplicado = textoDesconto.Text.Replace(".", "")

        '   //---------------------------------------------------------------------
        '   //  VALIDAR O DESCONTO FINANCEIRO
        '   //---------------------------------------------------------------------
        '   //
        '   //      TOTAL APAGAR
        Dim Total_Do_Noso_Cexto_Actualmente_Sem_Zabo_Financeiro As Double = 0.0
        ' The total with VAT goes through the same dot removal, so both numbers are read the same
        ' way.
        If IsNumeric(rodapeTotalComIva.Text) = True Then Total_Do_Noso_Cexto_Actualmente_Sem_Zabo_Financeiro = rodapeTotalComIva.Text.Replace(".", "")
        Dim valorAPagar As Double

        ' A discount larger than the whole total is rejected and treated as zero. A discount
        ' exactly equal to the total is accepted and brings the amount to pay down to zero.
        If Valor_Do_Zabo_Aplicado > Total_Do_Noso_Cexto_Actualmente_Sem_Zabo_Financeiro Then
            '   //       CASO O DESCONTO ULTRAPASSE O TOTAL NOSSO CEXTO
            '       //-------------------------------------------------------------------
            validacaoCampoDesconto.Text = "O Valor máximo deve ser " & Total_Do_Noso_Cexto_Actualmente_Sem_Zabo_Financeiro.ToString("#,###.00")
            ' In this branch rodapeTotalGeralDescontoFinanceiro is set to zero, matching the
            ' total below, which is computed with zero discount.
            validacaoCampoDesconto.Visible = True
            Valor_Do_Zabo_Aplicado = 0
            rodapeTotalGeralDescontoFinanceiro.Text = Valor_Do_Zabo_Aplicado
            legendaDescontoFinanceiro.Text = "Inválido"
            legendaDescontoFinanceiro.ForeColor = System.Drawing.Color.Red
            rodapeTotalFinal.ForeColor = System.Drawing.Color.Red
        Else
            '   //       CASO O DESCONTO INFORMADO ESTEJA DENTRO DAS DIMENSÕES PERMITIDAS
            '       //-------------------------------------------------------------------
            '         //      COLOCAR NO VISOR DE TOTAL COM DESCONTO O VALOR QUE DEVE SER PAGO
            '         //      COLOCAR NO VISOR DE DESCONTO FINANCEIRO O VALOR TIRADO
            validacaoCampoDesconto.Text = "Correcto"
            validacaoCampoDesconto.Visible = False
            rodapeTotalGeralDescontoFinanceiro.Text = Valor_Do_Zabo_Aplicado
            legendaDescontoFinanceiro.Text = Valor_Do_Zabo_Aplicado.ToString("#,###.00 KZ")
            legendaDescontoFinanceiro.ForeColor = System.Drawing.Color.Black
            rodapeTotalFinal.ForeColor = System.Drawing.Color.Green
        End If

        ' A negative discount is only reset for the calculation below.
        ' rodapeTotalGeralDescontoFinanceiro keeps the negative value written in the branch above,
        ' and VALIDAR_VENDA then rejects it with its negative-discount message.
        If Valor_Do_Zabo_Aplicado < 0 Then
            validacaoCampoDesconto.Text = "O valor do desconto deve ser positivo"
            validacaoCampoDesconto.Visible = True
            Valor_Do_Zabo_Aplicado = 0
            legendaDescontoFinanceiro.Text = "Inválido"
            legendaDescontoFinanceiro.ForeColor = System.Drawing.Color.Red
            rodapeTotalFinal.ForeColor = System.Drawing.Color.Red
        End If

        ' For example, a total of 10000 with a discount of 2500 gives 7500 to pay before the
        ' advance.
        valorAPagar = Total_Do_Noso_Cexto_Actualmente_Sem_Zabo_Financeiro - Valor_Do_Zabo_Aplicado

        '   //   DEPOIS DE RECUPERADO O ADIANTADO, DEVE-SE TIRAR AO TOTAL
        '         //-------------------------------------------------------------------
        Dim Total_ao_descontar_o_adiantamento As Double
        ' Expects rodapeValorAdiantado to hold a number. Continuing the example, an advance of
        ' 1000 leaves 6500, and only that figure remains in rodapeTotalFinal after the two writes
        ' below.
        Dim Valor_Do_Adiantado_Que_O_Cliente_ta_Aqui_Gravado As Double = rodapeValorAdiantado.Text
        Total_ao_descontar_o_adiantamento = valorAPagar - Valor_Do_Adiantado_Que_O_Cliente_ta_Aqui_Gravado
        'TRANSFERIR AO VISOR ABAIXO DO VALOR DO ZABO
        '----------------------------------------------------------
        rodapeTotalFinal.Text = valorAPagar
        ' DESCONTAR O VALOR DO ADIANTAMENTO DESTE CLIENTE AO TOTAL
        ' --------------------------------------------------------
        rodapeTotalFinal.Text = Total_ao_descontar_o_adiantamento
        ' The formatted label shows the same final amount, for example "6,500.00 KZ" under a
        ' culture that uses comma grouping.
        legendaPrecoFinal2.Text = Total_ao_descontar_o_adiantamento.ToString("#,###.00 KZ")
        CALCULA_TROCO()
    End Sub

    ''' <summary>
    ''' Switches between a single payment method and the multiple-method grid, and sets the footer
    ''' method fields and the delivered amount to match.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()

        '   //===============================================================================
        '   // SE NÃO SELECCIONARO MODO DE PAGAMENTO MÚLTIPLAS FORMAS, DESABILITE A
        '   // TABELA DAS FORMAS MÚLTIPLAS
        '   //===============================================================================
        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            ' For a single method the grid panel is hidden and the cash panel is shown further
            ' down.
            PanelMultiplosPagamentos.Visible = False
            '   / /===============================================================================
            '   / / CRIAR UMA INSTÂNCIA PARA LISTAR AS FORMAS DE PAGAMENTO E  ASSOCIAR UMA FORMA DE PAGAMENTO DADA ACIMA
            '   / /===============================================================================
            Dim OBJECTO_Forma_AQUI_Carregado As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
            Dim Designacao_da_Forma_Do_Gajo As String = ComboFormaDePagamento.Text
            ' A blank or single-space selection falls back to the method named "Numerário".
            If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then Designacao_da_Forma_Do_Gajo = "Numerário"
            OBJECTO_Forma_AQUI_Carregado = dd.BUSCAR_UMA_FORMA(Designacao_da_Forma_Do_Gajo)

            '         //===============================================================================
            '         //       ASSOCIAR O CODIGO DA FORMA AQUI ESCOLHIDO
            '         //===============================================================================
            rodapeFormasDePagamento.Text = OBJECTO_Forma_AQUI_Carregado.Designacao
            ' The related account and the CodigoAGT from the looked-up method become the footer
            ' values saved with the sale.
            rodapeContaFormaPagamento.Text = OBJECTO_Forma_AQUI_Carregado.ContaRelacionada
            rodapeCodigoForma.Text = OBJECTO_Forma_AQUI_Carregado.CodigoAGT

            '   //===============================================================================
            '   //   COLOCAR NO RODAPE A FORMA DE PAGAMENTO EM XML
            '   //===============================================================================
            Dim OBJECTO_FR_NO_RODAPE As New FormaDePgmtDaFacturaresumo()
            ' Builds the payment summary for the whole final total under this one method. CDbl
            ' throws if rodapeTotalFinal is not numeric at this point.
            OBJECTO_FR_NO_RODAPE = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(OBJECTO_Forma_AQUI_Carregado.Designacao, OBJECTO_Forma_AQUI_Carregado.CodigoAGT, OBJECTO_Forma_AQUI_Carregado.ContaRelacionada, CDbl(rodapeTotalFinal.Text))

            ' Replaces the plain method name written above with the summary text.
            rodapeFormasDePagamento.Text = OBJECTO_FR_NO_RODAPE.Texto

            '         //===============================================================================
            '         //   TRANSFERIR O TOTAL AO VALOR ENTREGUE
            '         //===============================================================================
            ' //CAPTURAR O TOTAL
            Dim total_aqui As Double = 0
            If IsNumeric(rodapeTotalFinal.Text) Then total_aqui = rodapeTotalFinal.Text
            ' With one method the customer is assumed to hand over exactly the total, so
            ' CALCULA_TROCO yields zero change until the amount is edited.
            rodapeValorEntregue.Text = total_aqui
            contentorPagamentoCaixa.Visible = True

        Else

            ' Multiple mode hides the cash panel and marks all three footer method fields as
            ' "Múltiplas".
            PanelMultiplosPagamentos.Visible = True
            contentorPagamentoCaixa.Visible = False
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            ' Relisting clears and refills the grid, so any amounts typed into it earlier are
            ' lost. The delivered amount restarts at zero until the grid is summed again.
            LISTAR_FORMA_DE_PAGAMENTO()
            rodapeValorEntregue.Text = "0"

        End If
    End Sub

    ''' <summary>
    ''' Fills the combo with every active method plus the "Múltiplas Formas" entry, and fills the
    ''' grid with every method except code "MF". The panel height is then sized to fit the grid
    ''' rows.
    ''' </summary>
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()

        Dim Lista_de_formas As New List(Of Lanrobex.FormasDePagamentoBD)
        Lista_de_formas = dd.LISTAR_TODAS_FORMAS(True)
        ComboFormaDePagamento.Items.Clear()
        TabelaPagamentos2.Rows.Clear()
        For Each forma As Lanrobex.FormasDePagamentoBD In Lista_de_formas
            ComboFormaDePagamento.Items.Add(forma.Designacao)
            ' Grid columns are the code, the name, an empty amount cell for the user, and the
            ' related account. The "MF" method stays out of the grid but still appears in the
            ' combo.
            If forma.CodigoAGT <> "MF" Then TabelaPagamentos2.Rows.Add(forma.CodigoAGT, forma.Designacao, "", forma.ContaRelacionada)
        Next
        ' SELECCIONAR_FORMA compares against this exact text to switch to grid mode, so the two
        ' strings must stay identical.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        TabelaPagamentos2.Dock = DockStyle.Fill

        '  //    AQUI FAZ BEM DE ENFORCAR NO TAMANHO DO PAINEL
        '  '======================================================================

        Dim TAMANHO_EFECTIVO_DA_TABELA As Integer = TabelaPagamentos2.Rows.Count
        Dim PADDING_SUPERIOR_DO_TITULO As Integer = 16
        '//---------------------------------------------------------------------
        Dim TAMANHO_DO_TITULO As Integer = 24
        ' Each row is taken as 24 pixels tall, the same height as the title.
        Dim TAMANHO_ACUMULADO_DAS_LINHAS As Integer = TAMANHO_DO_TITULO * TAMANHO_EFECTIVO_DA_TABELA
        ' For example, 4 grid rows give 16 + 96 + 5 = 117 pixels of panel height.
        Dim TAMANHO_DESTE_PAINEL As Integer = PADDING_SUPERIOR_DO_TITULO + TAMANHO_ACUMULADO_DAS_LINHAS + 5
        PanelMultiplosPagamentos.Height = TAMANHO_DESTE_PAINEL

    End Sub

    ''' <summary>
    ''' Sums the amounts typed into the multiple-method grid into delivered, cash, bank and deferred
    ''' totals plus a summary text, then refreshes the change and the validation.
    ''' </summary>
    Private Sub calcular_total_ENTREGU_MULTIPLAMENTE()

        Dim OBJECTO_And_Man As New FormaDePgmtDaFacturaresumo()
        ' The converter reads the grid rows directly and returns one summary object that holds all
        ' the totals used below.
        OBJECTO_And_Man = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
        '//    COLOCAR OS VALORES AQUI
        '  //--------------------------------------------------------------------------------------
        rodapeValorEntregue.Text = OBJECTO_And_Man.Valor_Total
        rodapeValorCaixa.Text = OBJECTO_And_Man.Valor_Caixa
        rodapeValorBanco.Text = OBJECTO_And_Man.Valor_Banco
        rodapeValorPrazo.Text = OBJECTO_And_Man.Valor_a_prazo
        rodapeFormasDePagamento.Text = OBJECTO_And_Man.Texto
        ' CALCULA_TROCO and VALIDAR_VENDA must run after rodapeValorEntregue is written, because
        ' both of them read it.
        CALCULA_TROCO()
        VALIDAR_VENDA()

    End Sub

    ''' <summary>
    ''' Change is the delivered amount minus the final total, with a floor of zero. The first
    ''' variable holds the delivered amount and the second holds the total, despite their names.
    ''' </summary>
    Private Sub CALCULA_TROCO()

        '     //===============================================================================
        '      //   VAR TOTAL
        '      //===============================================================================
        Dim Total_a_ser_pago_depois_do_desconto_sem_adiantamento As Double = 0
        ' A non-numeric delivered or total field counts as zero in the subtraction.
        If IsNumeric(rodapeValorEntregue.Text) = True Then Total_a_ser_pago_depois_do_desconto_sem_adiantamento = rodapeValorEntregue.Text

        '     //===============================================================================
        '      //   VAR ENTREGUE
        '      //===============================================================================
        Dim Valor_Entregue_Actual_Da_Grid As Double = 0
        If IsNumeric(rodapeTotalFinal.Text) = True Then Valor_Entregue_Actual_Da_Grid = rodapeTotalFinal.Text

        Dim troco_torvalor As Double = Total_a_ser_pago_depois_do_desconto_sem_adiantamento - Valor_Entregue_Actual_Da_Grid


        ' For example, 7000 delivered against 6500 gives 500 change, while 6000 delivered gives a
        ' shortfall that is shown as zero change.
        If troco_torvalor >= 0 Then

            rodapeValorTroco.Text = troco_torvalor
            legendaTroco.Text = troco_torvalor.ToString("#,###.00 KZ")

        Else

            rodapeValorTroco.Text = "0"
            ' The zero label is written as fixed text, not built with the numeric format used in
            ' the branch above.
            legendaTroco.Text = "0.00 KZ"
        End If

    End Sub

End Class
